''' <summary>
''' Tests the SystemInfo main window: it starts as the program's main form with eight buttons, Exit
''' closes every form, and the memory, OS, processor and board buttons' message text is checked
''' against My.Computer.Info or against files read from a temporary SYSTEMINFO_ROOT.
''' </summary>
Public Class SystemInfoTests

    <Fact>
    Sub StartOpensTheSystemInfoWindowWithEightButtons()
        ' Values are copied out inside the callback, because RunProgram closes the main window
        ' after it.
        Dim title As String = Nothing, buttons As Integer, isDefaultInstance As Boolean
        RunProgram(Sub(main)
                       title = main.Text
                       buttons = main.Controls.OfType(Of Button)().Count()
                       isDefaultInstance = main Is My.Forms.SystemInfo
                   End Sub)
        Assert.Equal("System Info", title)
        Assert.Equal(8, buttons)
        Assert.True(isDefaultInstance)
    End Sub

    <Fact>
    Sub ExitEndsTheProgram()
        ' Starting at -1 makes the assertion fail if the callback never runs.
        Dim stillOpen As Integer = -1
        RunProgram(Sub(main)
                       main.EXIT_btn.PerformClick()
                       stillOpen = Application.OpenForms.Count
                   End Sub)
        Assert.Equal(0, stillOpen)
    End Sub

    <Fact>
    Sub PhysicalMemoryShowsTheTotalInBytes()
        Assert.Equal("Total Physical Memory: " & My.Computer.Info.TotalPhysicalMemory, MessageOf(My.Forms.SystemInfo.MEM_btn))
    End Sub

    <Fact>
    Sub AvailablePhysicalMemoryShowsLessThanTheTotal()
        Dim available As String = MessageOf(My.Forms.SystemInfo.AMEM_btn)
        Assert.StartsWith("Available Physical Memory: ", available)
        ' The last space-separated word is parsed as the byte count, which must lie above zero and
        ' below the total.
        Assert.InRange(CULng(available.Split(" "c).Last()), 1UL, My.Computer.Info.TotalPhysicalMemory - 1UL)
    End Sub

    <Fact>
    Sub OSNameShowsTheSystemsName()
        Assert.Equal("Operating System Name: " & My.Computer.Info.OSFullName, MessageOf(My.Forms.SystemInfo.OS_btn))
    End Sub

    <Fact>
    Sub OSVersionShowsTheSystemsVersion()
        Assert.Equal("Operating System Version: " & My.Computer.Info.OSVersion, MessageOf(My.Forms.SystemInfo.OSV_btn))
    End Sub

    <Fact>
    Sub ProcessorShowsABlockForEachProcessorOfCpuinfo()
        ' The key is trimmed, so the tab before the colon doesn't matter. The second block has
        ' only a model name, so its other three properties are empty.
        UseRoot("proc/cpuinfo", "model name" & vbTab & ": A" & vbLf & "vendor_id : V" & vbLf & "cpu cores : 2" & vbLf & "cpu MHz : 9.5" & vbLf & vbLf & "model name : B" & vbLf)
        Assert.Equal(Lines("Processor information: Name:  A|Manufacturer:  V|NumberOfCores:  2|CurrentClockSpeed:  9.5||Name:  B|Manufacturer:  |NumberOfCores:  |CurrentClockSpeed:  ||"),
                     MessageOf(My.Forms.SystemInfo.CPU_btn))
    End Sub

    <Fact>
    Sub BoardShowsTheBoardFilesAndLeavesOutOneThatCantBeRead()
        ' board_serial is never written and board_version becomes a directory, so neither can be
        ' read and both are left out. Acme's trailing line feed is trimmed.
        Dim root As String = UseRoot("sys/class/dmi/id/board_vendor", "Acme" & vbLf, "sys/class/dmi/id/board_name", "X1")
        Directory.CreateDirectory(Path.Combine(root, "sys/class/dmi/id/board_version"))
        Assert.Equal(Lines("Motherboard information:Manufacturer:  Acme|Product:  X1||"), MessageOf(My.Forms.SystemInfo.Board_btn))
    End Sub

End Class
