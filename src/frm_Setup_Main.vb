''' <summary>
''' The device's home window: one button per device window, each opening it for this device.
''' </summary>
Public Class frm_Setup_Main

    ''' <summary>
    ''' Loads the device's board settings once: from its EEPROM, or the default board file.
    ''' </summary>
    Public Sub Form_Setup()
        If Load_Board_47(CInt(Me.Name)) = False Then Load_Board_EEPROM(CInt(Me.Name))
    End Sub

    Private Sub Window_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Monitor.Click, btn_Registers.Click, btn_PWM.Click, btn_Flags.Click, btn_EEPROM.Click, _
            btn_VAC.Click, btn_SS.Click, btn_VFB.Click, btn_CS.Click, btn_General.Click, _
            btn_Power.Click, btn_Trim.Click, btn_SV.Click, btn_Temp.Click, btn_Filter.Click, _
            btn_Indicators.Click, btn_Scope.Click
        Dim window_name As String = CType(sender, Button).Tag
        ' The ADP1048 has its own PWM window.
        If window_name = "PWM SR" And Dev_Type <> "ADP1047" Then window_name = "PWM SR 48"
        Open_Window(window_name, CInt(Me.Name))
    End Sub

    Private Sub frm_Setup_Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        frm_Win_Navi.Del_Win(Me.Text)
        Me.Close()
    End Sub

End Class
