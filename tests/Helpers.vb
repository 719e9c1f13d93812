Imports System.Reflection

' The tests share WinForms' state and SYSTEMINFO_ROOT, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ' Runs the program as its start does, hands its main window to the test once it is open, then
    ' closes that window, so that the program ends.
    Sub RunProgram(test As Action(Of SystemInfo))
        Dim program As New My.MyApplication
        Dim timer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   test(program.ApplicationContext.MainForm)
                                   program.ApplicationContext.MainForm.Close()
                               End Sub
        program.Run({})
    End Sub

    ' Clicks the button on its window, shown, and gives back the text of the message box that
    ' opens, which it closes.
    Function MessageOf(button As Button) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms
                                       If box.GetType().Name <> "MessageBoxForm" Then Continue For
                                       timer.Stop()
                                       text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                       box.Close()
                                       Exit For
                                   Next
                               End Sub
        button.FindForm().Show()
        button.PerformClick()
        Return text
    End Function

    ' The text with each | as a line break.
    Function Lines(text As String) As String
        Return text.Replace("|", Environment.NewLine)
    End Function

    ' Points the WMI stand-in at a new folder that holds the given files (path, text, …).
    Function UseRoot(ParamArray files As String()) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For i As Integer = 0 To files.Length - 1 Step 2
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(root, files(i))))
            File.WriteAllText(Path.Combine(root, files(i)), files(i + 1))
        Next
        Environment.SetEnvironmentVariable("SYSTEMINFO_ROOT", root)
        Return root
    End Function

End Module
