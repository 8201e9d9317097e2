<Assembly: CollectionBehavior(MaxParallelThreads:=1)>

''' <summary>
''' Both tests use the same default form instance, so the switches ticked in one test stay ticked
''' for the next; the poll timer shows on the lamps whatever the board reads back.
''' </summary>
Public Class FormTests

    ''' <summary>Makes the main form as the application framework's Sub Main does, and shows it.</summary>
    Private Class Start
        Inherits LanneRio.My.MyApplication

        Public Function MainFormShown() As Form
            ' OnCreateMainForm sets MainForm, which the test then expects to be the default
            ' instance from My.Forms.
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
        ' Index (2)(4) is bank 3, switch 5, so its text is 8*2+4+1 = 21.
        Assert.Equal("21", myCheckBoxen3(4).Text)
        Assert.Same(main, myChannel(3).Parent)
    End Sub

    <Fact>
    Public Sub SwitchesLightTheirLampsThroughTheBoard()
        Dim form = LanneRio.My.Forms.frmMain_USB_HYBRID_32
        form.Show()
        form.CheckBox1.Checked = True
        form.CheckBox3.Checked = True
        form.CheckBox21.Checked = True
        ' Switch 21 is bit 4 of bank 3, so channel 3 shows 1<<4 = 16. Switches 1 and 3 put bank 1
        ' at 1+4 = 5.
        WaitFor(form.txtch3, "16")
        Assert.True(form.InBox1.Checked And form.InBox3.Checked And form.InBox21.Checked)
        Assert.False(form.InBox2.Checked Or form.InBox20.Checked)
        Assert.Equal("16", form.txtch3.Text)
        ' One tick fills all four channel boxes, so once channel 3 shows 16, channel 1 already
        ' shows 5.
        Assert.Equal("5", form.txtch1.Text)

        form.CheckBox3.Checked = False
        ' Clearing bit 2 leaves bank 1 at 1.
        WaitFor(form.txtch1, "1")
        Assert.False(form.InBox3.Checked)
        Assert.Equal("1", form.txtch1.Text)
    End Sub

    ''' <summary>Pumps the form's events until the timer has shown the text, for 5 seconds at most.</summary>
    Private Sub WaitFor(box As TextBox, text As String)
        Dim deadline = Date.Now.AddSeconds(5)
        ' Timer ticks only run while messages are pumped. If the deadline passes, the asserts that
        ' follow check stale text.
        Do While box.Text <> text AndAlso Date.Now < deadline
            Application.DoEvents()
        Loop
    End Sub
End Class
