''' <summary>
''' The window of the 32-line USB input/output board: row n is bank n, with its 8 switches,
''' under them its 8 input lamps, and its channel box at the row's end.
''' </summary>
Public Class frmMain_USB_HYBRID_32
    Inherits Form

    Friend CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8,
        CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16,
        CheckBox17, CheckBox18, CheckBox19, CheckBox20, CheckBox21, CheckBox22, CheckBox23, CheckBox24,
        CheckBox25, CheckBox26, CheckBox27, CheckBox28, CheckBox29, CheckBox30, CheckBox31, CheckBox32 As New CheckBox
    Friend InBox1, InBox2, InBox3, InBox4, InBox5, InBox6, InBox7, InBox8,
        InBox9, InBox10, InBox11, InBox12, InBox13, InBox14, InBox15, InBox16,
        InBox17, InBox18, InBox19, InBox20, InBox21, InBox22, InBox23, InBox24,
        InBox25, InBox26, InBox27, InBox28, InBox29, InBox30, InBox31, InBox32 As New RadioButton
    Friend txtch1, txtch2, txtch3, txtch4 As New TextBox

    Private ReadOnly Board As New UsbIo.Board
    Private WithEvents Poll As New Timer With {.Interval = 100}
    Private Switches()() As CheckBox, Lamps()() As RadioButton

    Private Sub frmMain_USB_HYBRID_32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "LanneRio USB I/O 32"
        ClientSize = New Size(490, 290)
        Switches = {myCheckBoxen1, myCheckBoxen2, myCheckBoxen3, myCheckBoxen4}
        Lamps = {myInBox1, myInBox2, myInBox3, myInBox4}
        For n = 0 To 3
            For i = 0 To 7
                With Switches(n)(i)
                    .SetBounds(10 + 50 * i, 10 + 70 * n, 45, 24)
                    .Text = CStr(8 * n + i + 1)
                    .Tag = n
                End With
                AddHandler Switches(n)(i).CheckedChanged, AddressOf Switch_CheckedChanged
                Lamps(n)(i).SetBounds(10 + 50 * i, 35 + 70 * n, 45, 24)
                Lamps(n)(i).AutoCheck = False
                Controls.Add(Switches(n)(i))
                Controls.Add(Lamps(n)(i))
            Next
            myChannel(n).SetBounds(410, 20 + 70 * n, 70, 24)
            Controls.Add(myChannel(n))
        Next
        Poll.Start()
    End Sub

    ''' <summary>Writes the bank of the switch that changed: bit i set when its switch i is ticked.</summary>
    Private Sub Switch_CheckedChanged(sender As Object, e As EventArgs)
        Dim value = 0
        For i = 0 To 7
            If Switches(sender.Tag)(i).Checked Then value = value Or (1 << i)
        Next
        Board.WriteOutputs(sender.Tag + 1, CByte(value))
    End Sub

    ''' <summary>Lights each bank's lamps from its inputs and shows their value in its channel box.</summary>
    Private Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        For n = 0 To 3
            Dim value = Board.ReadInputs(n + 1)
            For i = 0 To 7
                Lamps(n)(i).Checked = (value And (1 << i)) <> 0
            Next
            myChannel(n).Text = CStr(value)
        Next
    End Sub
End Class
