Imports System.IO

''' <summary>The Setup window, the navigators and the Tools window's file jobs.</summary>
Public Class ToolsTests

    ''' <summary>
    ''' Both helpers return the My.Forms default instances, the same window objects the program
    ''' uses, so anything left set on them carries over to later tests.
    ''' </summary>
    Private Shared Function Tools() As frm_Tools
        Return ADP1047.My.MyProject.Forms.frm_Tools
    End Function

    Private Shared Function Navigator() As frm_Win_Navi
        Return ADP1047.My.MyProject.Forms.frm_Win_Navi
    End Function

    Private Shared Function TempFile(ByVal extension As String) As String
        ' A GUID in "N" form (32 hex digits, no hyphens) makes each temp name unique, so a file
        ' left from an earlier run is never read back.
        Return Path.Combine(Path.GetTempPath(), "adp1047-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    <Fact>
    Public Sub Setup_buttons_open_each_window_once_and_the_navigator_selects_them()
        UI.Run(Sub()
                   UI.Start()
                   Dim setup As frm_Setup_Main = UI.Window("h: Setup")
                   Dim buttons = setup.Controls.OfType(Of Button)().Where(Function(b) b.Tag IsNot Nothing).ToList()
                   Assert.Equal(17, buttons.Count)
                   For Each b In buttons
                       b.PerformClick()
                   Next
                   ' 18 windows carry the Name "0": the 17 opened plus the Setup window itself,
                   ' and the navigator lists each of them.
                   Assert.Equal(18, UI.Main().MdiChildren.Count(Function(f) f.Name = "0"))
                   Assert.Equal(18, Navigator().lst_Win.Items.Count)
                   ' A second press brings the same window forward.
                   setup.btn_Registers.PerformClick()
                   Assert.Equal(18, UI.Main().MdiChildren.Count(Function(f) f.Name = "0"))
                   ' The count stays 18 and Register Map is active, so pressing the button of an
                   ' open window only brings that window forward.
                   Assert.EndsWith("h: Register Map", UI.Main().ActiveMdiChild.Text)
                   Navigator().lst_Win.SelectedItem = UI.Window("h: Flag Settings").Text
                   Assert.EndsWith("h: Flag Settings", UI.Main().ActiveMdiChild.Text)
                   setup.btn_Close.PerformClick()
                   Assert.Null(UI.Window("h: Setup"))
                   Assert.Equal(17, Navigator().lst_Win.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Returning_to_a_window_makes_its_device_the_selected_one()
        UI.Run(Sub()
                   UI.Start("22370001:58=47,59=47")
                   Open_Window("Setup", 0)
                   Open_Window("Setup", 1)
                   ' Opening a window for device 1 selects device 1. Choosing device 0's Setup
                   ' title in the navigator sets Selected_ID back to 0 and puts that title's
                   ' "..1-58h:" prefix in the structure navigator's label.
                   Assert.Equal(1, Selected_ID)
                   Navigator().lst_Win.SelectedItem = "..1-58h: Setup"
                   Assert.Equal(0, Selected_ID)
                   Assert.Equal("..1-58h:", ADP1047.My.MyProject.Forms.frm_Struct_Navi.lbl_Dev.Text)
                   ' Opening a window that is already open brings it forward the same way.
                   Open_Window("Setup", 1)
                   Assert.Equal(1, Selected_ID)
               End Sub)
    End Sub

    <Fact>
    Public Sub Register_file_saved_edited_and_loaded_changes_the_registers()
        UI.Run(Sub()
                   UI.Start()
                   Dim file As String = TempFile(".47r")
                   Save_Reg(file, 0)
                   Dim lines = IO.File.ReadAllLines(file)
                   ' Each saved line gives the address, the value in hex with an h suffix, and the
                   ' name, and the register list gives 107 lines.
                   Assert.Contains("Reg(FE1B h) = 15h - SWITCHFREQ", lines)
                   Assert.Equal(107, lines.Length)
                   ' Only writable registers of the register files are loaded: a reading, a locked
                   ' register and a line naming no register are passed over.
                   IO.File.WriteAllLines(file, {"Reg(FE1B h) = 20h - SWITCHFREQ", "Reg(21 h) = 2ABh - VOUT_COMMAND",
                                                "Reg(88 h) = 1234h - READ_VIN", "Reg(D5 h) = 55h - EEPROM_PASSWORD", "Reg(7F h) = 1h - NONE"})
                   UI.Window("h: Setup").Close()
                   Load_Reg(file, 0)
                   Assert.Equal(&H20, Reg_Value(Ext_Add_Conv(&HFE1B, "4G"), 0))
                   Assert.Equal(&H2AB, Reg_Value(&H21, 0))
                   ' The register list marks 88h read-only and gives D5h the keep-out-of-files
                   ' flag, so both stay 0 while FE1Bh and 21h take the file's values.
                   Assert.Equal(0, Reg_Value(&H88, 0))
                   Assert.Equal(0, Reg_Value(&HD5, 0))
                   Assert.NotNull(UI.Window("h: Setup"))
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub Board_file_saved_and_loaded_gives_the_same_settings()
        UI.Run(Sub()
                   UI.Start()
                   Dim file As String = TempFile(".47b")
                   Board(6, 0) = 0.025F
                   Board(8, 0) = 0.00068F
                   Dim before = Enumerable.Range(0, 21).Select(Function(i) Board(i, 0)).ToArray()
                   Save_Board(file, 0)
                   ' Line index 6 holds the current sense resistance in mOhm: 0.025 × 1000 = 25.
                   Assert.Equal("Current Sense R = 25 mOhm", IO.File.ReadAllLines(file)(6))
                   For i As Integer = 0 To 20
                       Board(i, 0) = 0
                   Next
                   Load_Board(file, 0)
                   For i As Integer = 0 To 20
                       ' Precision 6 compares both values rounded to six decimals, so 0.00068 must
                       ' survive the text round trip to that many places.
                       Assert.Equal(before(i), Board(i, 0), 6)
                   Next
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub Board_file_under_the_documents_path_can_become_the_default()
        UI.Run(Sub()
                   UI.Start()
                   Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DortaTor Inc", "ADP1047-48", "Board Settings")
                   Directory.CreateDirectory(folder)
                   Dim nr As String = Path.Combine(Application.StartupPath, "Restricted", "Board", "1047.nr")
                   Dim old As String = IO.File.ReadAllText(nr)
                   Dim texts As New List(Of String)
                   ' The timer says Yes to the boxes Save_Board shows for a file in this folder,
                   ' two in all, as the count at the end checks.
                   Dim answering = UI.Answer(DialogResult.Yes, texts)
                   Try
                       Save_Board(Path.Combine(folder, "Mine.47b"), 0)
                       ' The .nr file's first line now holds the file's path below the product
                       ' folder, and Finally restores the saved text even when a check fails.
                       Assert.Equal("\Board Settings\Mine.47b", IO.File.ReadAllLines(nr)(0))
                       ' The default is loaded from there now.
                       Board(7, 0) = 0
                       Load_Default_Board(0)
                       ' Board(7) was zeroed first, so the 390 can only come from the file that is
                       ' now the default.
                       Assert.Equal(390.0F, Board(7, 0))
                   Finally
                       answering.Dispose()
                       IO.File.WriteAllText(nr, old)
                       IO.File.Delete(Path.Combine(folder, "Mine.47b"))
                   End Try
                   Assert.Equal(2, texts.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Hex_file_records_carry_Intel_hex_checksums()
        UI.Run(Sub()
                   UI.Start()
                   Dim file As String = TempFile(".hex")
                   Save_Hex(file, 0)
                   Dim lines = IO.File.ReadAllLines(file)
                   For Each line In lines
                       Assert.StartsWith(":", line)
                       Dim sum As Integer = 0
                       ' k steps over each two-digit hex byte after the colon, checksum included.
                       ' In Intel HEX all bytes of a record sum to 0 mod 256.
                       For k As Integer = 1 To line.Length - 2 Step 2
                           sum += Convert.ToInt32(line.Substring(k, 2), 16)
                       Next
                       Assert.True(sum Mod 256 = 0, line)
                       ' A record is a colon, a count byte, two address bytes, a type byte, the
                       ' data bytes and a checksum byte: 1 + 2 + 4 + 2 + 2·count + 2 = 2·count +
                       ' 11 characters.
                       Assert.Equal(Convert.ToInt32(line.Substring(1, 2), 16) * 2 + 11, line.Length)
                   Next
                   ' 01+FE+1B+00+15 sums to 12Fh, so the checksum is 100h − 2Fh = D1h. The address
                   ' field holds the register address and the data holds its cached 15h.
                   Assert.Contains(":01FE1B0015D1", lines)      ' an extended register, one byte
                   ' 30Ch is written high byte first as 03 0C, and 02+00+21+00+03+0C = 32h gives
                   ' the checksum CEh.
                   Assert.Contains(":02002100030CCE", lines)    ' VOUT_COMMAND, two bytes
                   Assert.Equal(":00000001FF", lines.Last())
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub Factory_and_test_mode_buttons_send_their_commands()
        UI.Run(Sub()
                   UI.Start("22370001:58=47")
                   Dim device = TotalPhase.AardvarkApi.Bus(0).Devices(&H58)
                   device.Registers(&HFE1B) = &H15
                   Tools().btn_Factory.PerformClick()
                   ' The value is set on the simulated device at 58h, not in the cache, and 12h
                   ' must be among the bytes that device received.
                   Assert.Contains(&H12, device.Sent)
                   ' The registers read before are written back after the factory command.
                   Assert.Equal(&H15, device.Registers(&HFE1B))
                   ' The test-mode buttons are hidden in the window.
                   For Each b In {Tools().Button1, Tools().Button2, Tools().Button3}
                       ' PerformClick has no effect on a button that cannot be selected, and a
                       ' hidden one cannot. The buttons are hidden again afterwards because
                       ' frm_Tools is shared with later tests.
                       b.Visible = True
                   Next
                   Tools().Button1.PerformClick()
                   Assert.Equal(8, device.Registers(&HFE6C))
                   Tools().Button2.PerformClick()
                   Assert.Equal(1, device.Registers(&HF0))
                   Tools().Button3.PerformClick()
                   Assert.Equal(9, device.Registers(&HFE6C))
                   For Each b In {Tools().Button1, Tools().Button2, Tools().Button3}
                       b.Visible = False
                   Next
               End Sub)
    End Sub

End Class
