''' <summary>
''' "Flags and Readings": on its timer reads the device's flags and readings and shows each flag
''' as a tick, named as its Get_Val case names it, with the readings and the first and previous
''' faults beside them.
''' </summary>
Public Class frm_Indicators

    ' Flags(0..21) and Fault_Flags(0..10) as the "Flags" case (ADP1047) fills them.
    Private Shared ReadOnly Flag_Names47() As String = {"MEAS_RESETS", "ADC_CMP", "IOUT_WARN", "INVALID DATA", "PWM_FAULTS", "FAN_RANGE", "ramp counetr", "FAN_FAULT", "FAN_ENABLE", "PSON", "HICCUP_TIMER", "SYNC_BAD", "SINGLE_RUN", "FAN_WARN", "LOST_ILIM", "FAST_CLF", "FAN_LOSS", "OT_HYST", "FOCP", "FOVP", "BISY", "FLOW_REVERSE"}
    ''' <summary>
    ''' Eleven names, one per Fault_Flags entry 0 to 10, which Refresh_Indicators shows at ticks 22
    ''' to 32.
    ''' </summary>
    Private Shared ReadOnly Fault_Names47() As String = {"TRACKS_IN", "VFBOVF", "VFBUVF", "VINFBAVF", "VFBFBAUV", "VFBFBAOV", "FOVP", "FAN LOSS FAULT", "FE80h bit 5", "PHASE_DROP", "LINE_FREQ_OUT_LIM"}
    ' The same as the "Flagsi" case (ADP1048) fills them.
    Private Shared ReadOnly Flag_Names48() As String = {"MEAS_RESETS", "ADC_CMP", "IOUT_WARN", "VFB_WARN", "VIN_WARN", "PIN_WARN", "TOFF_WARN", "IOUT_FAULT", "VINFBA_FAULT", "PWM_FAULT", "FAN_FAULT", "FAN_WARN", "FAN_LOSS", "FAN_RANGE", "OT_FAULT", "OT_WARN", "UV_WARN", "IIN_WARN", "HICCUP_TIMER", "VDDOV_BR", "FOVP", "FAST_CLF"}
    ''' <summary>
    ''' Both ADP1048 arrays keep the ADP1047 counts of 22 and 11, so the tick positions are the same
    ''' for either type.
    ''' </summary>
    Private Shared ReadOnly Fault_Names48() As String = {"TRACKS_IN", "SLEW_FAULT", "VIN_OV_LV_LINE", "VOUT_OV_FAULT", "IPSD_FAULT", "INSUFFICIENT_ACOK", "LINE_FREQ_OUT_LIM", "VINUV_FAULT", "BUSY", "PHASE_DROP", "SYNC_BAD"}

    ''' <summary>
    ''' Adds the ticks in a fixed order: 22 flags at positions 0 to 21, 11 faults at 22 to 32, then
    ''' 24 register bits at 33 to 56. Refresh_Indicators finds each tick only by this position.
    ''' </summary>
    Private Sub frm_Indicators_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim name As String, group As Integer, bit As Integer
        ' Any Dev_Type other than "ADP1047" gets the ADP1048 names.
        For Each name In IIf(Dev_Type = "ADP1047", Flag_Names47, Flag_Names48)
            Add_Tick(name)
        Next
        For Each name In IIf(Dev_Type = "ADP1047", Fault_Names47, Fault_Names48)
            Add_Tick(name)
        Next
        ' Flags1 to Flags3 hold their register's bits most significant first.
        For group = 1 To 3
            For bit = 7 To 0 Step -1
                ' Group 1 gives "FE01h bit 7" down to "FE01h bit 0" at ticks 33 to 40, then group
                ' 2 at 41 to 48 and group 3 at 49 to 56.
                Add_Tick("FE0" & group & "h bit " & bit)
            Next
        Next
        ' The first refresh runs before the timer starts, so the ticks show values as soon as the
        ' window opens.
        Refresh_Indicators()
        Timer1.Enabled = True
    End Sub

    Private Sub Add_Tick(ByVal name As String)
        ' AutoCheck is off, so a click does not change a tick; only Show_Tick sets it.
        flp_Flags.Controls.Add(New CheckBox With {.Text = name, .AutoCheck = False, .Width = 165, .Height = 18})
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Refresh_Indicators()
    End Sub

    ''' <summary>Reads the flags and readings of this device and shows them.</summary>
    Public Sub Refresh_Indicators()
        ' The window's Name holds the device id as digits, and CInt turns it back into the index.
        Dim id As Integer = CInt(Me.Name)
        Dim i As Integer, tick As Integer = 0
        ' The type chooses which case fills Flags and Fault_Flags, matching the names chosen in
        ' Load.
        Get_Val(IIf(Dev_Type = "ADP1047", "Flags", "Flagsi"), id)
        For Each setting As String In {"Flags1", "Flags2", "Flags3", "IPV", "IPI", "OPV", "IPP", "Temp", "IPFreq", "First_Flag", "Previous_Flag"}
            Get_Val(setting, id)
        Next
        For i = 0 To 21
            Show_Tick(tick, Flags(i, id)) : tick += 1
        Next
        For i = 0 To 10
            Show_Tick(tick, Fault_Flags(i, id)) : tick += 1
        Next
        ' Each pass sets three ticks eight apart. With i = 0, tick 33 takes Flags1(0), tick 41
        ' takes Flags2(0) and tick 49 takes Flags3(0), so Flags1(0) appears under "FE01h bit 7".
        For i = 0 To 7
            Show_Tick(tick, Flags1(i, id))
            Show_Tick(tick + 8, Flags2(i, id))
            Show_Tick(tick + 16, Flags3(i, id))
            tick += 1
        Next
        lbl_IPV.Text = "Input Voltage: " & Format(IPV_Val(id), "0.00") & " V"
        lbl_IPI.Text = "Input Current: " & Format(IPI_Val(id), "0.00") & " A"
        lbl_OPV.Text = "Output Voltage: " & Format(OPV_Val(id), "0.00") & " V"
        lbl_IPP.Text = "Input Power: " & Format(IPP_Val(id), "0.00") & " W"
        lbl_Temp.Text = "Temperature: " & Format(Temp_Val(id), "0.0")
        lbl_IPFreq.Text = "Line Frequency: " & Format(IPFreq_Val(id), "0.00") & " Hz"
        lbl_First_Flag.Text = "First Fault: " & First_Flag(id)
        lbl_Previous_Flag.Text = "Previous Fault: " & Previous_Flag(id)
    End Sub

    Private Sub Show_Tick(ByVal tick As Integer, ByVal flag As Integer)
        ' A tick is checked only when the flag is exactly 1; any other value clears it.
        DirectCast(flp_Flags.Controls(tick), CheckBox).Checked = (flag = 1)
    End Sub

    Private Sub btn_ClearFaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearFaults.Click
        Set_Val("Clear Faults", CInt(Me.Name))
        ' Reads everything again, so the ticks show the state after the clear.
        Refresh_Indicators()
    End Sub

    Private Sub frm_Indicators_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        ' Activating this window makes its device the selected one.
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' The window is taken off the navigator by its title before it closes.
        frm_Win_Navi.Del_Win(Me.Text)
        Me.Close()
    End Sub

End Class
