Imports TotalPhase

''' <summary>The scan and the I2C bus through the Aardvark stand-in.</summary>
Public Class BusTests
    Private Const TwoDevices As String = "22370001:58=47,59=47"

    Private Shared Function Device(ByVal address As Integer) As AardvarkDevice
        Return AardvarkApi.Bus(0).Devices(address)
    End Function

    Private Shared Function Link() As frm_Link
        Return ADP1047.My.MyProject.Forms.frm_Link
    End Function

    <Fact>
    Public Sub Scan_registers_both_devices_and_Link_chooses_one()
        UI.Run(Sub()
                   UI.Start(TwoDevices)
                   Assert.False(Simulation_Mode)
                   Assert.Equal(2, Num_Dev)
                   ' Device_Address(i, 2) holds each found device's bus address, in the order the
                   ' scan found them.
                   Assert.Equal(&H58, Device_Address(0, 2))
                   Assert.Equal(&H59, Device_Address(1, 2))
                   ' The digits of the unique ID from the eighth on name the device.
                   Assert.Equal(1, Device_Address(1, 3))
                   Assert.Equal(2, Link().cmb_MultiDev.Items.Count)
                   ' With a choice of device the scan opens no Setup window; the user's choice does.
                   Assert.Null(UI.Window("h: Setup"))
                   ' Setting SelectedIndex from code changes the current device but opens nothing.
                   ' ComboBox raises SelectionChangeCommitted only for a user's choice, so the
                   ' test calls its protected handler by reflection in place of the click.
                   Link().cmb_MultiDev.SelectedIndex = 1
                   Assert.Equal(1, Global_ID)
                   Assert.Null(UI.Window("h: Setup"))
                   GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Link().cmb_MultiDev, {EventArgs.Empty})
                   ' UI.Window finds a window by the end of its title. The second device's Setup
                   ' window shows its number and address in the title and is named by its index,
                   ' "1".
                   Assert.Equal("..1-59h: Setup", UI.Window("h: Setup").Text)
                   Assert.Equal("1", UI.Window("h: Setup").Name)
                   ' The second device's board settings load too.
                   Assert.True(Load_Board_47(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Field_write_keeps_the_other_bits_and_reads_back_from_the_device()
        UI.Run(Sub()
                   UI.Start(TwoDevices)
                   ' SS Time is bits 2..0 of FE2Dh. Writing 5 over 38h keeps bits 5..3, giving 38h
                   ' Or 5 = 3Dh. The device at 58h never receives the register.
                   Device(&H59).Registers(&HFE2D) = &H38       ' SS Start 7 in bits 5..3
                   SST(1) = 5
                   Assert.True(Set_Val("SS Time", 1))
                   Assert.Equal(&H3D, Device(&H59).Registers(&HFE2D))
                   Assert.False(Device(&H58).Registers.ContainsKey(&HFE2D))
                   ' Clearing SSS first makes the 7 come from the device. 3Dh is 111101b, and bits
                   ' 5..3 of it are 111b, which is 7.
                   SSS(1) = 0
                   Get_Val("SS Start", 1)
                   Assert.Equal(7, SSS(1))
                   ' A read of a read-only register fills the cache.
                   Device(&H59).Registers(&H88) = &HF9E0      ' exponent -1, mantissa 480
                   ' F9E0h has 11111b in its top five bits, an exponent of -1, and 1E0h (480) in
                   ' its low eleven. IPV therefore reads 480 / 2 = 240, and Reg_Value keeps the
                   ' raw word.
                   Get_Val("IPV", 1)
                   Assert.Equal(240.0F, IPV_Val(1))
                   Assert.Equal(&HF9E0, Reg_Value(&H88, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Spy_logs_reads_and_writes_until_paused()
        UI.Run(Sub()
                   UI.Start(TwoDevices)
                   ' The Spy is opened through Link's button, and the test waits until it can take
                   ' focus before clearing the rows it already holds.
                   Link().btn_Spy.PerformClick()
                   Dim spy As frm_Spy = ADP1047.My.MyProject.Forms.frm_Spy
                   UI.Pump(Function() spy.CanFocus)
                   spy.lv.Items.Clear()
                   SST(0) = 3
                   Set_Val("SS Time", 0)
                   ' The last row logs the write: the address in column 1, the register in column
                   ' 2, the field's bits [2:0] in column 5 and the value written in column 6.
                   Dim row As ListViewItem = spy.lv.Items(spy.lv.Items.Count - 1)
                   Assert.Equal(7, row.SubItems.Count)
                   Assert.Equal("58h", row.SubItems(1).Text)
                   Assert.Equal("FE2D h", row.SubItems(2).Text)
                   Assert.Equal("[2:0]", row.SubItems(5).Text)
                   Assert.Equal("3h", row.SubItems(6).Text)
                   ' While Pause is checked, a read adds no row to the list.
                   spy.ckbx_Pause.Checked = True
                   Dim count As Integer = spy.lv.Items.Count
                   Get_Val("SS Time", 0)
                   Assert.Equal(count, spy.lv.Items.Count)
                   spy.ckbx_Pause.Checked = False
                   spy.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Unlock_button_toggles_the_lock()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   ' Each click flips Unlock for the current device.
                   Link().btn_Unlock.PerformClick()
                   Assert.True(Unlock(0))
                   Link().btn_Unlock.PerformClick()
                   Assert.False(Unlock(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Board_settings_programmed_into_EEPROM_come_back_on_a_rescan()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   ' 400 is set in the board settings before programming. Zeroing it afterwards
                   ' means only a read back from the device's EEPROM can restore it.
                   Board(7, 0) = 400
                   Link().btn_BEEPROM.PerformClick()
                   Assert.Equal({1, 2, 3}, Device(&H58).Pages(2).Take(3).Select(Function(b) CInt(b)).ToArray())
                   Board(7, 0) = 0
                   ' A rescan shows the Devices window. The test waits until its list fills,
                   ' presses OK, then waits for the Setup window; by then the board settings have
                   ' been reloaded.
                   Link().btn_Scan.PerformClick()
                   UI.Pump(Function() Application.OpenForms.OfType(Of frm_Devices)().Any(Function(f) f.lv_Devices.Items.Count > 0))
                   Application.OpenForms.OfType(Of frm_Devices)().First().btn_OK.PerformClick()
                   UI.Pump(Function() UI.Window("h: Setup") IsNot Nothing)
                   Assert.Equal(400.0F, Board(7, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Lost_device_runs_out_of_retries_and_shows_the_scan_again()
        UI.Run(Sub()
                   UI.Start(TwoDevices)
                   ' Opening the second device's Setup window gives the program a window to close
                   ' once that device is lost.
                   Open_Window("Setup", 1)
                   Dim texts As New List(Of String)
                   ' UI.Answer answers each dialog with No and gathers its text, so Assert.Single
                   ' shows exactly one question was asked. It is disposed in Finally, so it
                   ' answers nothing later even when an assert fails.
                   Dim answering As Timer = UI.Answer(DialogResult.No, texts)
                   ' With 59h removed from the bus, transfers to it fail, and Get_Val returns
                   ' False once its retries are spent.
                   AardvarkApi.Bus(0).Devices.Remove(&H59)
                   Try
                       Assert.False(Get_Val("SS Time", 1))
                   Finally
                       answering.Dispose()
                   End Try
                   Assert.Single(texts)
                   ' No: its cached registers are dropped and its windows closed.
                   Assert.Equal(0, Reg_Value(Ext_Add_Conv(&HFE1B, "4G"), 1))
                   Assert.DoesNotContain(UI.Main().MdiChildren, Function(f) f.Name = "1")
                   Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frm_Devices)
                   ' The new scan finds only 58h, so OK leaves one device.
                   UI.Pump(Function() Application.OpenForms.OfType(Of frm_Devices)().Any(Function(f) f.lv_Devices.Items.Count > 0))
                   Application.OpenForms.OfType(Of frm_Devices)().First().btn_OK.PerformClick()
                   Assert.Equal(1, Num_Dev)
               End Sub)
    End Sub

End Class
