<Assembly: CollectionBehavior(MaxParallelThreads:=1)>

Public Class FormTests

    ''' <summary>Makes the main form as the application framework's Sub Main does, and shows it.</summary>
    Private Class Start
        Inherits LanneRio.My.MyApplication

        Public Function MainFormShown() As Form
            OnCreateMainForm()
            MainForm.Show()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartShowsTheBanksOnTheDefaultForm()
        Dim main = New Start().MainFormShown()
        Assert.Same(LanneRio.My.Forms.frmMain_USB_HYBRID_32, main)
        Assert.Same(main, myCheckBoxen3(4).Parent)
        Assert.Equal("21", myCheckBoxen3(4).Text)
        Assert.Same(main, myChannel(3).Parent)
    End Sub
End Class
