''' <summary>
''' Tests the All form: SystemInfo's Request button swaps it in for the main window, closing it
''' swaps back, and its message names the class typed.
''' </summary>
Public Class AllTests

    <Fact>
    Sub RequestOpensAllAndClosingItBringsTheMainWindowBack()
        My.Forms.SystemInfo.Show()
        My.Forms.SystemInfo.Request_btn.PerformClick()
        Assert.True(My.Forms.All.Visible)
        Assert.False(My.Forms.SystemInfo.Visible)
        My.Forms.All.Close()
        Assert.True(My.Forms.SystemInfo.Visible)
    End Sub

    <Fact>
    Sub RequestShowsTheClassNamedAndAnEmptyNameNothing()
        UseRoot("proc/cpuinfo", "model name : A")
        My.Forms.All.Class_txt.Text = "Win32_Processor"
        ' Only model name is in the cpuinfo, so the other properties come out empty; the text ends
        ' with one extra line break.
        Assert.Equal(Lines("Win32_Processor information: Name:  A|Manufacturer:  |NumberOfCores:  |CurrentClockSpeed:  ||"), MessageOf(My.Forms.All.Request_btn))
        My.Forms.All.Class_txt.Text = ""
        ' An empty class name leaves nothing after the prefix.
        Assert.Equal(" information: ", MessageOf(My.Forms.All.Request_btn))
    End Sub

End Class
