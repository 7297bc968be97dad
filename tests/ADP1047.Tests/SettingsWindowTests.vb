''' <summary>The VAC, General, Flag and Monitor windows.</summary>
Public Class SettingsWindowTests

    ''' <summary>
    ''' The window is found by its title ending rather than as the active child, and Nothing comes
    ''' back when no title matches. Callers assign the returned Form straight to a derived type,
    ''' which relies on Option Strict being off.
    ''' </summary>
    Private Shared Function Open(ByVal button As Func(Of frm_Setup_Main, Button), ByVal title As String) As Form
        button(DirectCast(UI.Window("h: Setup"), frm_Setup_Main)).PerformClick()
        Return UI.Window(title)
    End Function

    <Fact>
    Public Sub VAC_window_shows_the_thresholds_and_a_moved_bar_writes_its_register()
        UI.Run(Sub()
                   UI.Start()
                   Dim vac As frm_VAC = Open(Function(s) s.btn_VAC, "h: VAC Settings")
                   Assert.Equal(85.0F, VINON(0))
                   ' The window passes each bar's value, name and unit to swf as variables keyed
                   ' by their _root path, so they are read back from swf.Variables.
                   Assert.Equal("85", vac.swf.Variables("_root.bar_0.value"))
                   Assert.Equal("VIN On", vac.swf.Variables("_root.bar_0.name"))
                   Assert.Equal("V rms", vac.swf.Variables("_root.bar_0.unit"))
                   Assert.Equal(CStr(HILine(0)), vac.swf.Variables("_root.bar_9.value"))
                   ' A moved bar arrives as a "bar_<n> <value>" command. Bar 7 sets VINUVW, and
                   ' register 58h keeps it in its low eleven bits (mask 2047 = 7FFh) at one code
                   ' per volt, so 82 gives 82.
                   vac.swf.SendCommand("bar_7 82")
                   Assert.Equal(82.0F, VINUVW(0))
                   Assert.Equal(82, Reg_Value(&H58, 0) And 2047)
                   vac.swf.SendCommand("TI_10 150")
                   ' "TI_10 150" writes FE36h with HL_Line(150, 0, "R") taken as an integer, and
                   ' the next check shows bar 8 refreshed from LOLine afterwards.
                   Assert.Equal(CInt(HL_Line(150, 0, "R")), Reg_Value(Ext_Add_Conv(&HFE36, "4G"), 0))
                   Assert.Equal(CStr(LOLine(0)), vac.swf.Variables("_root.bar_8.value"))
                   vac.swf.SendCommand("Close")
                   Assert.True(vac.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub VAC_bars_hold_the_linked_limits_at_their_caps()
        UI.Run(Sub()
                   UI.Start()
                   Dim vac As frm_VAC = Open(Function(s) s.btn_VAC, "h: VAC Settings")
                   ' Super high line cannot pass the 2047 code, whatever the bar says.
                   vac.swf.SendCommand("TI_11 250")
                   ' 2047 = 7FFh is the largest eleven-bit code, so asking for 250 leaves SHILine
                   ' at that code's voltage and FE4Bh at 2047.
                   Assert.Equal(SHL_Line(2047, 0, "G"), SHILine(0))
                   Assert.Equal(2047, Reg_Value(Ext_Add_Conv(&HFE4B, "4G"), 0))
                   ' The UV hysteresis stops 252 codes above the UV fault threshold.
                   vac.swf.SendCommand("TI_5 400")
                   ' The hysteresis is kept as a distance: the 400 asked for is cut to 70 + 252 =
                   ' 322, and FE51h holds 252, not 322.
                   Assert.Equal(70.0F + 252.0F, VINUVF_hyst(0))
                   Assert.Equal(252, Reg_Value(Ext_Add_Conv(&HFE51, "4G"), 0))
                   ' A super low line at or above super high line keeps its old value, written back
                   ' as a whole-volt distance below super high line.
                   Dim before As Single = SLOLine(0)
                   vac.swf.SendCommand("TI_12 300")
                   ' The write-back rounds to whole volts, so the old value is matched within one
                   ' volt either way.
                   Assert.InRange(SLOLine(0), before - 1, before + 1)
                   Assert.True(SLOLine(0) < SHILine(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub General_commands_write_their_settings()
        UI.Run(Sub()
                   UI.Start()
                   Dim general As frm_General = Open(Function(s) s.btn_General, "h: General Settings")
                   general.swf_General.SendCommand("PGD 2")
                   ' "PGD 2" sets the low nibble of FE05h to Ah, and "RUR 5" below puts 5 in the
                   ' low three bits of FE3Ah.
                   Assert.Equal(&HA, Reg_Value(Ext_Add_Conv(&HFE05, "4G"), 0) And &HF)
                   general.swf_General.SendCommand("RUR 5")
                   Assert.Equal(5, Reg_Value(Ext_Add_Conv(&HFE3A, "4G"), 0) And 7)
                   general.swf_General.SendCommand("Close")
                   Assert.True(general.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Flags_window_reads_the_fault_responses_and_writes_them_on_Apply()
        UI.Run(Sub()
                   UI.Start()
                   Reg_Value(&H41, 0) = &H9A             ' delay 2, response 2, retries 3
                   Dim flags As frm_Flags = Open(Function(s) s.btn_Flags, "h: Flag Settings")
                   ' 9Ah is 10 011 010b: bits 5-3 hold the retries 3, while bits 7-6 and bits 2-0
                   ' both hold 2.
                   Assert.Equal(2, flags.cmb_F10.SelectedIndex)
                   Assert.Equal(3, flags.cmb_F12.SelectedIndex)
                   ' The Fast OVP debounce box lies in its own row, clear of the Fast OCP one.
                   Dim ocp As New Drawing.Rectangle(flags.Panel6.Location + New Drawing.Size(flags.cmb_F70.Location), flags.cmb_F70.Size)
                   Assert.False(ocp.IntersectsWith(flags.cmb_F80.Bounds))
                   Assert.True(flags.Panel5.Bounds.Contains(flags.cmb_F80.Bounds))
                   ' An activation shows the OT fault response, retries and delay just read.
                   Reg_Value(&H50, 0) = &H9C             ' response 2, retries 3, delay 4
                   ' 9Ch is 10 011 100b: response 2 in bits 7-6, retries 3 in bits 5-3 and delay 4
                   ' in bits 2-0. Form_Setup is called directly to reread them as an activation
                   ' would.
                   flags.Form_Setup()
                   Assert.Equal(2, flags.cmb_F101.SelectedIndex)
                   Assert.Equal(3, flags.cmb_F102.SelectedIndex)
                   Assert.Equal(4, flags.cmb_F110.SelectedIndex)
                   flags.cmb_F12.SelectedIndex = 1
                   flags.btn_Apply.PerformClick()
                   ' After Apply the retries index 1 sits in bits 5-3, while bits 2-0 keep the 2
                   ' read at the start.
                   Assert.Equal(1, (Reg_Value(&H41, 0) >> 3) And 7)
                   Assert.Equal(2, Reg_Value(&H41, 0) And 7)
               End Sub)
    End Sub

    <Fact>
    Public Sub Flags_window_asks_before_closing_an_edit_and_keeps_it_when_Apply_fails()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   Dim flags As frm_Flags = Open(Function(s) s.btn_Flags, "h: Flag Settings")
                   Dim title As String = flags.Text
                   ' The eighth disable box, Fast OVP, is an edit like the others.
                   flags.ckbx_F8.Checked = Not flags.ckbx_F8.Checked
                   Dim texts As New List(Of String)
                   ' Each Answer timer is disposed right after its close, so only one timer
                   ' answers at a time. The single text shows that Close asked once.
                   Dim answering = UI.Answer(DialogResult.Cancel, texts)
                   flags.btn_Close.PerformClick()
                   answering.Dispose()
                   Assert.Single(texts)
                   ' Yes applies, closes and takes the window off the navigator.
                   answering = UI.Answer(DialogResult.Yes, texts)
                   flags.btn_Close.PerformClick()
                   answering.Dispose()
                   Assert.True(flags.IsDisposed)
                   Assert.DoesNotContain(title, ADP1047.My.MyProject.Forms.frm_Win_Navi.lst_Win.Items.Cast(Of String)())
                   ' With no write reaching the device, Yes keeps the window and its edit.
                   UI.Close_Scan_Without_OK()
                   Open_Window("Flags", 0)
                   flags = UI.Window("h: Flag Settings")
                   flags.ckbx_F8.Checked = Not flags.ckbx_F8.Checked
                   answering = UI.Answer(DialogResult.Yes, texts)
                   flags.btn_Close.PerformClick()
                   answering.Dispose()
                   ' texts is reused, so the count covers all three closes, and the window staying
                   ' open shows that the failed write kept it and its edit.
                   Assert.Equal(3, texts.Count)
                   Assert.False(flags.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Monitor_readings_follow_the_register_cache()
        UI.Run(Sub()
                   UI.Start()
                   Dim monitor As frm_Monitor_Main = Open(Function(s) s.btn_Monitor, "h: Monitor")
                   ' F9E0h splits into the top five bits 11111b, which is -1 as an exponent, and
                   ' the low eleven bits 1E0h = 480.
                   Reg_Value(&H88, 0) = &HF9E0           ' 480 x 2^-1 = 240 V
                   Reg_Value(Ext_Add_Conv(&HFE01, "4G"), 0) = &H40
                   monitor.Timer1.Enabled = True
                   ' The readings change only when Timer1 ticks, so messages are pumped for up to
                   ' five seconds. ContainsKey is checked first because the variable may not exist
                   ' yet.
                   UI.Pump(Function() monitor.swf_Monitor.Variables.ContainsKey("_root.ipv.text") AndAlso monitor.swf_Monitor.Variables("_root.ipv.text") = "240 V", 5)
                   ' The 40h written to FE01h shows as rorfet being visible ("1").
                   Assert.Equal("1", monitor.swf_Monitor.Variables("_root.rorfet._visible"))
                   monitor.Timer1.Enabled = False
                   monitor.swf_Monitor.SendCommand("Scope")
                   Assert.IsType(Of frm_Scope)(UI.Window("h: Scope"))
               End Sub)
    End Sub

End Class
