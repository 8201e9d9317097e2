Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LanneRio.frmMain_USB_HYBRID_32
        End Sub
    End Class
End Namespace
