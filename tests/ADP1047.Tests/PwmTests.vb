''' <summary>The PWM Settings windows ("PWM SR" and "PWM SR 48").</summary>
Public Class PwmTests

    ''' <summary>
    ''' Opens the current device's PWM window through its Setup window's button, then finds the
    ''' window by its title.
    ''' </summary>
    Private Shared Function OpenPwm() As frm_PWM
        DirectCast(UI.Window("h: Setup"), frm_Setup_Main).btn_PWM.PerformClick()
        Return UI.Window("h: PWM Settings")
    End Function

    <Fact>
    Public Sub PWM_window_shows_the_frequency_and_edges_and_applies_changes()
        UI.Run(Sub()
                   UI.Start()
                   Dim pwm As frm_PWM = OpenPwm()
                   ' The default start opens the plain PWM window rather than the ADP1048 one,
                   ' with frequency code 15h selected.
                   Assert.IsNotType(Of frm_PWM48)(pwm)
                   Assert.Equal(&H15, pwm.cmb_Freq.SelectedIndex)
                   Assert.Equal("TF = 5.92 us", pwm.lbl_AF.Text)
                   Assert.Equal("TR = 5 us", pwm.lbl_BR.Text)
                   ' The drawing's falling edge gets its x position from Time_2_X, so the variable
                   ' holds that same number as a string.
                   Assert.Equal(CStr(pwm.Time_2_X(5.92F)), pwm.swf_OUTA.Variables("_root.Fall._x"))
                   ' The timing checkbox's tab is its grandparent. Its companion box stays hidden
                   ' until the box is checked.
                   pwm.TabControl1.SelectedTab = pwm.ckbx_ATRM.Parent.Parent
                   Assert.False(pwm.ckbx_ATRMN.Visible)
                   pwm.cmb_Freq.SelectedIndex = 16
                   ' A Fall command, as a drag in the drawing would send it, moves the edge to x
                   ' 150. At code 16 the label shows that as 4.64 us.
                   pwm.swf_OUTA.SendCommand("Fall 150")
                   Assert.Equal("TF = 4.64 us", pwm.lbl_AF.Text)
                   pwm.ckbx_ATRM.Checked = True
                   Assert.True(pwm.ckbx_ATRMN.Visible)
                   ' Checking ATRM shows its companion box and makes the modulated rise edge
                   ' visible in the drawing.
                   Assert.Equal("1", pwm.swf_OUTA.Variables("_root.RiseMod._visible"))
                   pwm.ckbx_DA.Checked = True
                   ' Apply writes the pending values into the register cache: code 16 into FE1Bh
                   ' and the new falling edge, 29, into FE0Eh.
                   pwm.btn_Apply.PerformClick()
                   Assert.Equal(16, Reg_Value(Ext_Add_Conv(&HFE1B, "4G"), 0))
                   Assert.Equal(29, Reg_Value(Ext_Add_Conv(&HFE0E, "4G"), 0))
                   Assert.Equal(2, Reg_Value(Ext_Add_Conv(&HFE0D, "4G"), 0) And 2)
                   ' Output A's disable is bit 1; Go is bit 0.
                   Assert.Equal(3, Reg_Value(Ext_Add_Conv(&HFE14, "4G"), 0) And 7)
               End Sub)
    End Sub

    <Fact>
    Public Sub Closing_with_pending_changes_asks_first()
        UI.Run(Sub()
                   UI.Start()
                   Dim pwm As frm_PWM = OpenPwm()
                   ' Disabling output B makes a pending change. Answering Cancel to the one
                   ' question keeps the window open.
                   pwm.ckbx_DB.Checked = True
                   Dim texts As New List(Of String)
                   Dim answering = UI.Answer(DialogResult.Cancel, texts)
                   pwm.btn_Close.PerformClick()
                   answering.Dispose()
                   Assert.Single(texts)
                   Assert.False(pwm.IsDisposed)
                   ' Answering No closes the window without applying, so bit 2 of FE14h stays
                   ' clear.
                   answering = UI.Answer(DialogResult.No, texts)
                   pwm.btn_Close.PerformClick()
                   answering.Dispose()
                   Assert.True(pwm.IsDisposed)
                   Assert.Equal(0, Reg_Value(Ext_Add_Conv(&HFE14, "4G"), 0) And 4)
               End Sub)
    End Sub

    <Fact>
    Public Sub Apply_that_cannot_write_leaves_the_changes_pending()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   ' Here the scan is closed without OK before the window opens. Apply then leaves
                   ' the change pending: closing still asks its question, and answering Yes leaves
                   ' the window open.
                   UI.Close_Scan_Without_OK()
                   Open_Window("PWM SR", 0)
                   Dim pwm As frm_PWM = UI.Window("h: PWM Settings")
                   ' Toggling the box, rather than setting it, makes a change whatever it showed
                   ' before.
                   pwm.ckbx_DB.Checked = Not pwm.ckbx_DB.Checked
                   pwm.btn_Apply.PerformClick()
                   Dim texts As New List(Of String)
                   Dim answering = UI.Answer(DialogResult.Yes, texts)
                   pwm.btn_Close.PerformClick()
                   answering.Dispose()
                   Assert.Single(texts)
                   Assert.False(pwm.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Edge_position_and_time_conversions_follow_the_period()
        UI.Run(Sub()
                   UI.Start()
                   Dim pwm As frm_PWM = OpenPwm()
                   ' Code 15h is 130.2 kHz, a period of 7.68 us: a time past it is drawn at the end.
                   Assert.Equal(130.2F, SF_Conversion(&H15), 1)
                   ' SF_Conversion maps a frequency code to kHz; code 0 gives 30.05 kHz.
                   Assert.Equal(30.05F, SF_Conversion(0), 2)
                   ' Time_2_X maps 0 us to x 50 and the 7.68 us period to x 250, so one period
                   ' spans 200 px. 20 us is past the period and is drawn at 250.
                   Assert.Equal(250.0F, pwm.Time_2_X(20), 3)
                   Assert.Equal(50.0F, pwm.Time_2_X(0), 3)
                   ' X_2_Time is the reverse mapping, so x 250 gives 7.68 us.
                   Assert.Equal(7.68F, pwm.X_2_Time(250), 3)
                   ' Dragged positions snap to the 40 ns grid.
                   Assert.Equal(0.04F, pwm.X_2_Time(51.3F), 3)
               End Sub)
    End Sub

    <Fact>
    Public Sub PWM_SR_48_window_reads_and_writes_the_ADP1048_settings()
        UI.Run(Sub()
                   UI.Start("22370001:60=48")
                   Assert.Equal("ADP1048", Dev_Type)
                   ' The registers are set on the device before the window opens, so the fields
                   ' must get their values by reading it.
                   Dim device = TotalPhase.AardvarkApi.Bus(0).Devices(&H60)
                   device.Registers(&HFE4F) = &HB        ' dither, sync and smart frequency on
                   device.Registers(&HFE15) = &H53       ' minimum on 5, off 3
                   device.Registers(&HFE43) = &H85       ' current balance on, gain 5
                   device.Registers(&HFE4C) = 50         ' sync delay 2 us
                   Dim pwm As frm_PWM48 = OpenPwm()
                   ' Every field of the ADP1048 tab lies inside its page.
                   pwm.TabControl1.SelectedTab = pwm.TabPage48
                   ' Each control on the ADP1048 page must fit within the page's client area. The
                   ' control's name is shown when one does not.
                   For Each c As Control In pwm.TabPage48.Controls
                       Assert.True(pwm.TabPage48.ClientRectangle.Contains(c.Bounds), c.Name)
                   Next
                   Assert.True(pwm.ckbx_Freq_Dith.Checked)
                   Assert.True(pwm.ckbx_SyncE.Checked)
                   Assert.Equal("5", pwm.txbx_Min_ON.Text)
                   Assert.Equal("3", pwm.txbx_Min_OFF.Text)
                   Assert.True(pwm.ckbx_Ibal_Enable.Checked)
                   Assert.Equal("5", pwm.txbx_Ibal_Gain.Text)
                   Assert.Equal("2", pwm.txbx_SyncDel.Text)
                   ' FE15h holds the minimum on-time in its high nibble and the off-time in its
                   ' low one, so 9 with off 3 gives 93h. Clearing sync turns 0Bh into 09h, which
                   ' clears bit 1. The sync delay counts 40 ns steps: 50 for 2 us, 30 for 1.2 us.
                   pwm.txbx_Min_ON.Text = "9"
                   pwm.ckbx_SyncE.Checked = False
                   pwm.txbx_SyncDel.Text = "1.2"
                   pwm.btn_Apply.PerformClick()
                   Assert.Equal(&H93, device.Registers(&HFE15))
                   Assert.Equal(&H9, device.Registers(&HFE4F))
                   Assert.Equal(30, device.Registers(&HFE4C))
               End Sub)
    End Sub

End Class
