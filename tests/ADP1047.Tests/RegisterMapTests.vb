''' <summary>The Register Map and EEPROM Access windows.</summary>
Public Class RegisterMapTests

    ''' <summary>
    ''' Opens device 0's Register Map and finds it by its title.
    ''' </summary>
    Private Shared Function OpenMap() As frm_Registers
        Open_Window("Registers", 0)
        Return UI.Window("h: Register Map")
    End Function

    ''' <summary>
    ''' Clears the selection first so that exactly one row, the register named by code, is selected.
    ''' </summary>
    Private Shared Sub Choose(ByVal map As frm_Registers, ByVal code As String)
        map.lv_Reg.SelectedItems.Clear()
        map.lv_Reg.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = code).Selected = True
    End Sub

    <Fact>
    Public Sub Register_chosen_shows_its_value_and_a_written_value_reads_back()
        UI.Run(Sub()
                   UI.Start()
                   Dim map As frm_Registers = OpenMap()
                   ' There are 134 rows, each named by a command code in hex followed by " h".
                   Assert.Equal(134, map.lv_Reg.Items.Count)
                   Choose(map, "FE1B h")
                   Assert.Equal("SWITCHFREQ", map.lbl_CmdName.Text)
                   Assert.Equal("Read / Write", map.lbl_CmdType.Text)
                   Assert.NotNull(map.pctbx_desc.Image)
                   ' FE1Bh holds 15h by default, shown as 15 in hex and 21 in decimal.
                   Assert.Equal("15", map.txbx_DataHex.Text)
                   Assert.Equal("21", map.txbx_DataDec.Text)
                   ' 15h is 10101b: the bit display shows bits 0, 2 and 4 set.
                   Assert.Equal("1", map.swf_bits.Variables("_root.Byte1.bit_0.text"))
                   Assert.Equal("0", map.swf_bits.Variables("_root.Byte1.bit_1.text"))
                   Assert.Equal("1", map.swf_bits.Variables("_root.Byte1.bit_4.text"))
                   ' 33 is 100001b, and Write puts it in device 0's register cache.
                   map.txbx_DataDec.Text = "33"
                   map.btn_WriteSend.PerformClick()
                   Assert.Equal(33, Reg_Value(Ext_Add_Conv(&HFE1B, "4G"), 0))
                   ' A bit clicked in the bit display changes the value.
                   map.swf_bits.SendCommand("bit2 1")
                   Assert.Equal("37", map.txbx_DataDec.Text)
                   Assert.Equal("25", map.txbx_DataHex.Text)
                   map.btn_WriteSend.PerformClick()
                   ' Blanking the box and reading brings 25h back, so the second write reached the
                   ' cache.
                   map.txbx_DataHex.Text = "0"
                   map.btn_Read.PerformClick()
                   Assert.Equal("25", map.txbx_DataHex.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Hex_box_with_a_non_hex_character_is_ignored()
        UI.Run(Sub()
                   UI.Start()
                   Dim map As frm_Registers = OpenMap()
                   Choose(map, "21 h")
                   Assert.Equal("780", map.txbx_DataDec.Text)
                   ' "3G" holds a non-hex character, so the decimal box keeps 780. "a0f" is
                   ' accepted and gives 2575.
                   map.txbx_DataHex.Text = "3G"
                   Assert.Equal("780", map.txbx_DataDec.Text)
                   map.txbx_DataHex.Text = "a0f"
                   Assert.Equal("2575", map.txbx_DataDec.Text)
                   ' Past four digits the value no longer fits 16 bits and is ignored too.
                   map.txbx_DataHex.Text = "10000"
                   Assert.Equal("2575", map.txbx_DataDec.Text)
                   ' A trailing space also makes the hex field invalid.
                   Assert.False(map.Hex_Data_Field_Valid("12 "))
               End Sub)
    End Sub

    <Fact>
    Public Sub Send_and_continuous_read_reach_the_device()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   Dim device = TotalPhase.AardvarkApi.Bus(0).Devices(&H58)
                   device.Registers(1) = &H80
                   Dim map As frm_Registers = OpenMap()
                   ' Before a row is chosen, Read reads the register shown, 01h.
                   map.txbx_DataHex.Text = "0"
                   Dim texts As New List(Of String)
                   Dim answering = UI.Answer(DialogResult.No, texts)
                   map.btn_Read.PerformClick()
                   answering.Dispose()
                   Assert.Equal("80", map.txbx_DataHex.Text)
                   Choose(map, "3 h")
                   ' A command with no data turns the button into Send. Pressing it sends code 3,
                   ' which the device records in Sent.
                   Assert.Equal("Send", map.btn_WriteSend.Text)
                   map.btn_WriteSend.PerformClick()
                   Assert.Contains(3, device.Sent)
                   device.Registers(&H88) = &H1234
                   ' Choosing a read-only row reads the register from the device at once.
                   Choose(map, "88 h")
                   Assert.Equal("Read Only", map.lbl_CmdType.Text)
                   Assert.Equal("1234", map.txbx_DataHex.Text)
                   ' A read that fails once and succeeds on its retry shows what the retry read.
                   device.Registers(&H88) = &H5678
                   device.Naks = 2
                   map.btn_Read.PerformClick()
                   Assert.Equal("5678", map.txbx_DataHex.Text)
                   ' Continuous reading needs both the checkbox and Timer1. The timer rereads
                   ' until the new value, 4321h, appears.
                   map.ckbx_ContRead.Checked = True
                   map.Timer1.Enabled = True
                   device.Registers(&H88) = &H4321
                   UI.Pump(Function() map.txbx_DataHex.Text = "4321", 5)
                   map.ckbx_ContRead.Checked = False
               End Sub)
    End Sub

    <Fact>
    Public Sub EEPROM_page_written_with_Apply_reads_back_after_Reload()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   Dim device = TotalPhase.AardvarkApi.Bus(0).Devices(&H58)
                   Open_Window("EEPROM", 0)
                   Dim page As frm_EEPROM = UI.Window("h: EEPROM Access")
                   page.cmb_Page.SelectedIndex = 1                 ' Page 5
                   page.txbx_Input.Text = "Hello"
                   ' Apply writes the text to page 5, ending it with a zero byte at index 5.
                   page.btn_Apply.PerformClick()
                   Assert.Equal("Hello", Text.Encoding.ASCII.GetString(device.Pages(5), 0, 5))
                   Assert.Equal(0, device.Pages(5)(5))
                   ' Reset clears the values held for the page, so Reload must read them back from
                   ' the device.
                   page.btn_Reset.PerformClick()
                   Assert.Equal(0, EEPROM_GUI_Val(0, 3, 0))
                   page.btn_Reload.PerformClick()
                   Assert.StartsWith("Hello", page.txbx_Input.Text)
                   ' The first byte returns as 72, "H", both in the held values and in the decimal
                   ' list.
                   Assert.Equal(CInt(AscW("H"c)), EEPROM_GUI_Val(0, 3, 0))
                   Assert.Equal("72", page.lv_dec.Items(0).SubItems(1).Text)
                   ' The box stops at a zero byte, but the bytes after it stay and are written back.
                   Array.Copy(Text.Encoding.ASCII.GetBytes("Hi" & Chr(0) & "There"), device.Pages(5), 8)
                   page.btn_Reload.PerformClick()
                   Assert.Equal("Hi", page.txbx_Input.Text)
                   ' The decimal list keeps the bytes after the zero, so item 3 is 84, "T".
                   Assert.Equal("84", page.lv_dec.Items(3).SubItems(1).Text)
                   page.btn_Apply.PerformClick()
                   Assert.Equal("There", Text.Encoding.ASCII.GetString(device.Pages(5), 3, 5))
                   ' Text deleted by hand leaves an empty page.
                   page.txbx_Input.Text = ""
                   ' Emptying the box also zeroes the bytes that followed the zero. Item 3 reads
                   ' 0, and Apply writes 0 there.
                   Assert.Equal("0", page.lv_dec.Items(3).SubItems(1).Text)
                   page.btn_Apply.PerformClick()
                   Assert.Equal(0, device.Pages(5)(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub EEPROM_page_in_simulation_mode_keeps_what_Apply_wrote()
        UI.Run(Sub()
                   UI.Start()
                   Open_Window("EEPROM", 0)
                   Dim page As frm_EEPROM = UI.Window("h: EEPROM Access")
                   ' With no device, Apply keeps the text in the program, and Reload shows it
                   ' again.
                   page.txbx_Input.Text = "Hello"
                   page.btn_Apply.PerformClick()
                   Assert.Equal("Hello", page.txbx_Input.Text)
                   page.btn_Reload.PerformClick()
                   Assert.Equal("Hello", page.txbx_Input.Text)
                   Assert.True(EEPROM(0, &HB4, "Re", 511, 0))
               End Sub)
    End Sub

End Class
