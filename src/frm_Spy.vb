''' <summary>
''' The I2C log: I2C adds a row for each read or write that the tick boxes choose, while the log
''' is not paused.
''' </summary>
Public Class frm_Spy

    Private Sub ckbx_Pause_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx_Pause.CheckedChanged
        Spy_Pause = ckbx_Pause.Checked
    End Sub

End Class
