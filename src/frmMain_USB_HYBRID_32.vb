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

    Private Sub frmMain_USB_HYBRID_32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "LanneRio USB I/O 32"
        ClientSize = New Size(490, 290)
        For n = 0 To 3
            For i = 0 To 7
                With Switches(n)(i)
                    .SetBounds(10 + 50 * i, 10 + 70 * n, 45, 24)
                    .Text = CStr(8 * n + i + 1)
                End With
                Lamps(n)(i).SetBounds(10 + 50 * i, 35 + 70 * n, 45, 24)
                Lamps(n)(i).AutoCheck = False
                Controls.Add(Switches(n)(i))
                Controls.Add(Lamps(n)(i))
            Next
            myChannel(n).SetBounds(410, 20 + 70 * n, 70, 24)
            Controls.Add(myChannel(n))
        Next
    End Sub

    Private Function Switches() As CheckBox()()
        Return {myCheckBoxen1, myCheckBoxen2, myCheckBoxen3, myCheckBoxen4}
    End Function

    Private Function Lamps() As RadioButton()()
        Return {myInBox1, myInBox2, myInBox3, myInBox4}
    End Function
End Class
