''' <summary>
''' Shows in a message box what Wmi.GetInfo returns for the class typed in Class_txt; closing
''' reshows SystemInfo.
''' </summary>
Public Class All

    Private Sub Request_btn_Click(sender As Object, e As EventArgs) Handles Request_btn.Click
        MessageBox.Show(Class_txt.Text & " information: " & Wmi.GetInfo(Class_txt.Text))
    End Sub

    Private Sub All_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.SystemInfo.Show()
    End Sub
End Class
