''' <summary>The Flags and Readings, Dashboard and Scope windows.</summary>
Public Class ReadingsTests

    ''' <summary>
    ''' Writes the readings straight into device 0's register cache, so windows that read the cache
    ''' show known values.
    ''' </summary>
    Private Shared Sub Set_Readings()
        Reg_Value(&H88, 0) = &HF9E0                            ' 480 x 2^-1 = 240 V
        Reg_Value(&H89, 0) = &HE864                            ' 5-bit exponent -3: 100 / 8 = 12.5 A
        Reg_Value(&H8B, 0) = &H830                             ' exponent 1: 48 x 2 = 96 V
        Reg_Value(Ext_Add_Conv(&HFE07, "4G"), 0) = &H21        ' first fault 1, previous 2
    End Sub

    ''' <summary>
    ''' Finds a flag's checkbox by its text. First throws if no flag has that name, so a renamed
    ''' flag fails the test.
    ''' </summary>
    Private Shared Function Checked(ByVal window As frm_Indicators, ByVal name As String) As Boolean
        Return window.flp_Flags.Controls.OfType(Of CheckBox)().First(Function(c) c.Text = name).Checked
    End Function

    <Fact>
    Public Sub Indicators_show_the_flags_by_name_and_the_readings()
        UI.Run(Sub()
                   UI.Start()
                   Set_Readings()
                   Reg_Value(&H7C, 0) = &H8                            ' STATUS_INPUT bit 3
                   Reg_Value(Ext_Add_Conv(&HFE01, "4G"), 0) = &H80
                   DirectCast(UI.Window("h: Setup"), frm_Setup_Main).btn_Indicators.PerformClick()
                   Dim ind As frm_Indicators = UI.Window("h: Flags and Readings")
                   ' There are 57 flag checkboxes in all, counted as 22 + 11 + 24.
                   Assert.Equal(22 + 11 + 24, ind.flp_Flags.Controls.Count)
                   Assert.True(Checked(ind, "HICCUP_TIMER"))
                   Assert.False(Checked(ind, "SYNC_BAD"))
                   ' Flags1 holds FE01h most significant bit first.
                   Assert.True(Checked(ind, "FE01h bit 7"))
                   Assert.False(Checked(ind, "FE01h bit 0"))
                   ' FE01h is 80h, and its bit 7 is stored first in Flags1.
                   Assert.Equal(1, Flags1(0, 0))
                   Assert.Equal("Input Voltage: 240.00 V", ind.lbl_IPV.Text)
                   Assert.Equal("Input Current: 12.50 A", ind.lbl_IPI.Text)
                   Assert.Equal("Output Voltage: 96.00 V", ind.lbl_OPV.Text)
                   ' FE07h is 21h: its low digit, 1, names the first fault and its high digit, 2,
                   ' the previous one.
                   Assert.Equal("First Fault: VOUT_OV_FAULT", ind.lbl_First_Flag.Text)
                   Assert.Equal("Previous Fault: VOUT_UV_FAULT", ind.lbl_Previous_Flag.Text)
                   ' The cache changes and the timer shows it.
                   Reg_Value(&H7C, 0) = 0
                   ' The window's timer rereads the cache. Pump waits until the cleared
                   ' STATUS_INPUT bit shows as unchecked.
                   UI.Pump(Function() Not Checked(ind, "HICCUP_TIMER"), 5)
               End Sub)
    End Sub

    <Fact>
    Public Sub Clear_Faults_sends_its_command()
        UI.Run(Sub()
                   UI.Start("22370001:58=48")
                   Dim device = TotalPhase.AardvarkApi.Bus(0).Devices(&H58)
                   ' On the ADP1048, OT_FAULT is read from bit 6 of FE99h.
                   device.Registers(&HFE99) = &H40                      ' OT_FAULT on the ADP1048
                   Open_Window("Indicators", 0)
                   Dim ind As frm_Indicators = UI.Window("h: Flags and Readings")
                   Assert.True(Checked(ind, "OT_FAULT"))
                   ' Clear Faults sends the PMBus CLEAR_FAULTS command, 03h, which the device
                   ' records in Sent.
                   ind.btn_ClearFaults.PerformClick()
                   Assert.Contains(3, device.Sent)
               End Sub)
    End Sub

    <Fact>
    Public Sub Dashboard_runs_between_Links_Dashboard_and_File_buttons()
        UI.Run(Sub()
                   ' The device is given its readings by the setting: 240 V in, first fault 1.
                   UI.Start("22370001:58=47@88=F9E0@FE07=21")
                   Dim dash As frm_DashBoard = ADP1047.My.MyProject.Forms.frm_DashBoard
                   Dim link As frm_Link = ADP1047.My.MyProject.Forms.frm_Link
                   ' The Dashboard button starts the dashboard's timer, which fills its labels
                   ' from the device. The File button stops the timer.
                   link.btn_Dashboard.PerformClick()
                   Assert.True(dash.Timer1.Enabled)
                   UI.Pump(Function() dash.lbl_IPV.Text = "Input Voltage: 240.00 V")
                   Assert.Equal("First Fault: VOUT_OV_FAULT", dash.lbl_First_Flag.Text)
                   link.btn_FileIO.PerformClick()
                   Assert.False(dash.Timer1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Scope_samples_the_readings_into_its_traces()
        UI.Run(Sub()
                   UI.Start()
                   Set_Readings()
                   Open_Window("Scope", 0)
                   Dim scope As frm_Scope = UI.Window("h: Scope")
                   ' Waits for two samples. Traces 0, 1 and 2 follow input voltage, input current
                   ' and output voltage.
                   UI.Pump(Function() scope.Traces(0).Count >= 2)
                   Assert.Equal(240.0F, scope.Traces(0).Last())
                   Assert.Equal(12.5F, scope.Traces(1).Last())
                   Assert.Equal(96.0F, scope.Traces(2).Last())
                   Reg_Value(&H88, 0) = &HF8C8                         ' 200 x 2^-1 = 100 V
                   ' A new value in the cache shows up in later samples.
                   UI.Pump(Function() scope.Traces(0).Last() = 100.0F, 5)
                   scope.btn_Close.PerformClick()
                   Assert.True(scope.IsDisposed)
               End Sub)
    End Sub

End Class
