''' <summary>
''' Stand-in for the USB I/O board: no board here, so its outputs are wired back to its inputs,
''' as a loopback plug would do. Banks 1 to 4, 8 lines each.
''' </summary>
Public Class Board
    Private ReadOnly Lines(3) As Byte

    Public Sub WriteOutputs(bank As Integer, value As Byte)
        Lines(bank - 1) = value
    End Sub

    Public Function ReadInputs(bank As Integer) As Byte
        Return Lines(bank - 1)
    End Function
End Class
