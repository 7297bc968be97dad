''' <summary>
''' Shown by frm_Main_Load. Its timer first ticks once the main window has loaded; it then lays
''' out the tool windows, runs the device scan and closes.
''' </summary>
Public Class frm_Splash

    Private Sub tmr_Start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Start.Tick
        tmr_Start.Enabled = False
        GUI_Layout("Startup")
        Me.Close()
        frm_Devices.Show()
    End Sub

End Class
