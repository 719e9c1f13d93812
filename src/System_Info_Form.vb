' A form of buttons that each show one piece of system information in a message box, read fresh
' from My.Computer.Info or from WMI on every click. The CPU and motherboard buttons pass a WMI
' class name to Wmi.GetInfo, which turns every instance of that class into property name and value
' lines. Other buttons switch to the All form or end the application.
Imports System.Text
Imports System.Management

Public Class SystemInfo

    Private TMEM As String = My.Computer.Info.TotalPhysicalMemory
    Private AMEM As String = My.Computer.Info.AvailablePhysicalMemory
    Private Sub MEM_btn_Click(sender As Object, e As EventArgs) Handles MEM_btn.Click
        ' The memory figure is a count of bytes, joined to the text with &.
        MessageBox.Show("Total Physical Memory: " & My.Computer.Info.TotalPhysicalMemory)
    End Sub

    Private Sub AMEM_btn_Click(sender As Object, e As EventArgs) Handles AMEM_btn.Click
        MessageBox.Show("Available Physical Memory: " & My.Computer.Info.AvailablePhysicalMemory)
    End Sub

    Private Sub OS_btn_Click(sender As Object, e As EventArgs) Handles OS_btn.Click
        MessageBox.Show("Operating System Name: " + My.Computer.Info.OSFullName)
    End Sub

    Private Sub OSV_btn_Click(sender As Object, e As EventArgs) Handles OSV_btn.Click
        MessageBox.Show("Operating System Version: " + My.Computer.Info.OSVersion)
    End Sub

    Private Sub CPU_btn_Click(sender As Object, e As EventArgs) Handles CPU_btn.Click
        MessageBox.Show("Processor information: " & Wmi.GetInfo("Win32_Processor"))
    End Sub

    Private Sub Request_btn_Click(sender As Object, e As EventArgs) Handles Request_btn.Click
        ' Hiding rather than closing keeps this instance, so it can be shown again.
        My.Forms.All.Show()
        Me.Hide()
    End Sub

    Private Sub EXIT_btn_Click(sender As Object, e As EventArgs) Handles EXIT_btn.Click
        Application.Exit()
    End Sub

    Private Sub Board_btn_Click(sender As Object, e As EventArgs) Handles Board_btn.Click
        MessageBox.Show("Motherboard information:" & Wmi.GetInfo("Win32_BaseBoard"))
    End Sub
End Class

Module Wmi
    Public Function GetInfo(ByVal className As String) As String
        Dim build As New StringBuilder

        Try

            ' Property names come from the class definition and are then read by name from each
            ' instance.
            Using classIn As ManagementClass = New ManagementClass(className), moc As ManagementObjectCollection = classIn.GetInstances

                Dim mpc As PropertyDataCollection = classIn.Properties

                For Each mo As ManagementObject In moc
                    Using mo

                        For Each p As PropertyData In mpc

                            Try
                                ' A Nothing value joins as empty text; a property that fails to
                                ' read is skipped.
                                build.AppendLine(p.Name & ":  " & mo.Properties(p.Name).Value)
                            Catch
                            End Try

                        Next

                    End Using

                    ' A blank line separates one instance from the next.
                    build.AppendLine()
                Next

            End Using

        Catch

        End Try

        ' If the class cannot be opened or enumerated, the text built so far is returned, which
        ' may be empty.
        Return build.ToString

    End Function

End Module
