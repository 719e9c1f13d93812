Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.System_Info.SystemInfo
        End Sub

    End Class

End Namespace
