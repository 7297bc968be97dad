''' <summary>
''' Hosts the application's MDI child forms: loading shows the splash form, makes seven tool and
''' view forms its MDI children and clears Load_Board_47, while resizing is handed to tmr_Resize so
''' that GUI_Layout runs from its tick.
''' </summary>
Public Class frm_Main

    Private Sub frm_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Scan = True
    End Sub

    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_Splash.Show()

        frm_Link.MdiParent = Me
        frm_Struct_Navi.MdiParent = Me
        frm_Tools.MdiParent = Me
        frm_Win_Navi.MdiParent = Me
        frm_DashBoard.MdiParent = Me
        frm_Registers.MdiParent = Me
        frm_Indicators.MdiParent = Me

        Array.Clear(Load_Board_47, 0, Load_Board_47.Length)

    End Sub

    Private Sub frm_Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        tmr_Resize.Enabled = True
    End Sub

    Private Sub tmr_Resize_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Resize.Tick
        ' Disabling the timer first means a burst of SizeChanged events ends in a single
        ' GUI_Layout("Resize") call rather than one call per event.
        tmr_Resize.Enabled = False
        GUI_Layout("Resize")
    End Sub

End Class
