''' <summary>
''' Moves register and board settings between text files, device EEPROM, an Intel HEX file and the
''' shared tables Reg, Reg_Value, Board and Board_Name. Load_Reg_Map fills the register map (name,
''' access, byte size, exclusion flag, address text) and the board row labels that the other
''' routines read. Register values go from the device into Reg_Value and then to a file through
''' Get_Data, and from a file into Reg_Value and then to the device through Set_Data. Board values
''' pass through Board_Conversion between stored and display units. A one-line .nr file per device
''' type names the default board file, which Load_Default_Board reads and Update1043nr rewrites.
''' </summary>
Module md_Load_Save

    Sub Load_Reg_Map()

        Dim Reg_File As String
        Dim j As Integer
        Dim space As Integer
        Dim s(0 To 1) As String
        Dim FileInput As System.IO.StreamReader
        Dim FileData As String
        Dim sline As String

        ' Dev_Type picks the register list; any value other than the first type falls to the
        ' second list.
        If Dev_Type = "ADP1047" Then
            Reg_File = Application.StartupPath & "\Restricted\Registers\ADP1047RegList2.rin"
        Else
            Reg_File = Application.StartupPath & "\Restricted\Registers\ADP1048RegList2.rin"
        End If

        'Read file to array
        FileInput = New System.IO.StreamReader(Reg_File)

        j = 0

        FileData = FileInput.ReadLine
        While FileData IsNot Nothing
            ' Each line holds comma-separated fields: address text, name, access, byte count and
            ' exclusion flag. The first field is split on "x" so that s(1) holds its hex digits. A
            ' line with no comma, or with no "x" in its first field, raises an error here.
            space = InStr(FileData, ",")
            sline = Left(FileData, space - 1)
            s = Split(sline, "x")
            ' The "&H" prefix and trailing "&" make Val read the digits as a hex Long, so "0x21"
            ' gives 33, which Ext_Add_Conv then maps to the table row j.
            j = Val("&H" + s(1) + "&")
            j = Val(Ext_Add_Conv(j, "4G"))
            Reg(j, 4) = IIf(s(1) = "", "blank", s(1))
            'j counter for register addresses

            'Parse to Variable 
            s = Split(FileData, ",")
            Reg(j, 0) = s(1)

            ' An empty access field means read-only and "W" means read-write. Any other text, such
            ' as "WO", is stored unchanged and is matched later by Load_Reg and Re_Load_Reg.
            If s(2) = "" Then
                Reg(j, 1) = "RO"
            ElseIf s(2) = "W" Then
                Reg(j, 1) = "RW"
            Else
                Reg(j, 1) = s(2)
            End If

            ' Column 2 is the byte size, 2 only for "2" and 1 otherwise, and it sets the I2C bit
            ' count. Column 3 is 1 only for "1", and Save_Reg, Load_Reg and Re_Load_Reg skip rows
            ' holding 1.
            Reg(j, 2) = IIf(s(3) = "2", 2, 1)
            Reg(j, 3) = IIf(s(4) = "1", 1, 0)

            FileData = FileInput.ReadLine
        End While
        FileInput.Close()

        If Dev_Type = "ADP1047" Then
            Reg_File = Application.StartupPath & "\Restricted\Registers\ADP1047RegList2.bin"
        Else
            Reg_File = Application.StartupPath & "\Restricted\Registers\ADP1048RegList2.bin"
        End If
        Dim FileInput1 As New System.IO.StreamReader(Reg_File)
        'Read file to array
        j = 0
        FileData = FileInput1.ReadLine
        ' Exactly 21 lines are read, one for each Board row, so the .bin file must hold at least 21
        ' "name,unit" lines.
        While j <= Max_Board_Val
            ' Each .bin line is "name,unit". Column 0 labels each value in Save_Board output, and
            ' column 1 is written after the value.
            s = Split(FileData, ",")
            Board_Name(j, 0) = s(0)
            Board_Name(j, 1) = s(1)
            j = j + 1
            FileData = FileInput1.ReadLine
        End While
        FileInput1.Close()

    End Sub

    ''' <summary>
    ''' Writes a text snapshot of the device's registers that Load_Reg can read back.
    ''' </summary>
    Sub Save_Reg(ByVal FileName As String, ByVal id As Integer)

        Dim i As Integer

        Dim bw As New System.IO.StreamWriter(FileName)

        For i = 0 To Max_Reg_Val
            ' Only read-write rows with a 0 exclusion flag are saved, and each is read fresh from
            ' the device first, so the file holds live values rather than the cache.
            If Reg(i, 1) = "RW" And Reg(i, 3) = 0 Then
                Get_Data(i, id)
                ' The format "Reg(<address>) = <hex>h - <name>" is what Load_Reg parses; a value
                ' of 26 is written as "1Ah".
                bw.WriteLine("Reg(" + Ext_Add_Conv(i, "IC") + ") = " + Hex(Reg_Value(i, id)) + "h" + " - " & Reg(i, 0))
            End If
        Next

        bw.Close()
        bw.Dispose()

    End Sub

    ''' <summary>
    ''' Reads a file written by Save_Reg, writes each accepted value to the device, then reopens the
    ''' device's Setup window.
    ''' </summary>
    Sub Load_Reg(ByVal FileName As String, ByVal id As Integer)
        Dim s As String
        Dim k As Integer
        Dim i As Integer
        Dim j As Integer
        Dim found As Boolean
        Dim tmp As String
        Dim frm As Form


        Dim bw As New System.IO.StreamReader(FileName)

        'Read file to array
        i = 0
        s = bw.ReadLine

        While s IsNot Nothing
            k = InStr(s, "(")
            tmp = Mid(s, k + 1)
            k = InStr(tmp, "h")
            ' For "Reg(21) = 1Ah - NAME", tmp becomes "21) = 1". Val stops reading hex at ")", so
            ' i is 33, and Ext_Add_Conv then turns that address into the table row j.
            tmp = Left(tmp, k - 2)

            i = Val("&H" + tmp + "&")
            'i is used as counter to read the reg map

            j = Ext_Add_Conv(i, "4G")
            'j is the right registers which are taken into account for reg number

            If Reg(j, 0) <> "" And Reg(j, 3) = 0 Then
                ' Write-only rows are loaded as well, even though Save_Reg only writes read-write
                ' rows.
                If Reg(j, 1) = "RW" Or Reg(j, 1) = "WO" Then
                    'Find the value that is needed
                    k = InStr(s, "=")
                    ' Skipping "= " and cutting before the first "h" turns "1Ah - NAME" into "1A",
                    ' which is stored as 26 in the row found through the map.
                    tmp = Mid(s, k + 2)
                    k = InStr(tmp, "h")
                    tmp = Left(tmp, k - 1)
                    Reg_Value(j, id) = Val("&H" + tmp + "&")
                    ' Set_Data receives the device address i and converts it to the row itself to
                    ' find the size and the value.
                    Set_Data(i, id)
                End If
            End If
            s = bw.ReadLine

        End While
        bw.Close()
        bw.Dispose()

        ' Set_Val("Go") is issued once, after all register writes.
        Set_Val("Go", id)


        found = False
        ' The window title is built from Device_Address column 3 in decimal and column 2 in hex,
        ' so 1 and &H58 give "..1-58h: Setup". A matching window is removed from the navigation
        ' list and closed before a new one opens; when none matches, one is opened anyway.
        tmp = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Setup"
        For Each frm In My.Forms.frm_Main.MdiChildren
            If frm.Text = tmp Then
                My.Forms.frm_Win_Navi.Del_Win(frm.Text)
                frm.Close()
                Call Open_Window("Setup", id)
                found = True
            End If
        Next
        If found = False Then
            Call Open_Window("Setup", id)
        End If

    End Sub

    ''' <summary>
    ''' Loads the board file named in the .nr file for the current device type.
    ''' </summary>
    Sub Load_Default_Board(ByRef Dev_Num As Integer)
        Dim FileInput As System.IO.StreamReader
        Dim FileInput2 As System.IO.StreamReader
        Dim s(0 To 1) As String
        Dim s2(0 To 1) As String
        Dim Board_File As String
        Dim Board_FileName As String

        If Dev_Type = "ADP1047" Then
            FileInput = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1047.nr")
            Board_File = FileInput.ReadLine
            FileInput.Close()
            FileInput.Dispose()
        Else
            FileInput2 = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1048.nr")
            Board_File = FileInput2.ReadLine
            FileInput2.Close()
            FileInput2.Dispose()
        End If

        ' For a path like "\Board Settings\ADI_Default.47b", splitting on "s\" leaves
        ' "ADI_Default.47b", and splitting on "." then leaves "ADI_Default".
        s = Split(Board_File, "s\")
        s2 = Split(s(1), ".")

        If s2(0) = "ADI_Default" Then
            If Dev_Type = "ADP1047" Then
                Board_File = "\Board Settings\ADI_Default.47b"
            Else
                Board_File = "\Board Settings\ADI_Default.48b"
            End If
            ' The built-in default lives under the startup folder. Any other path is taken as
            ' relative to a fixed folder under the user's Documents.
            Call Load_Board(Application.StartupPath & Board_File, Dev_Num)
        Else
            Board_FileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Call Load_Board(Board_FileName & "\DortaTor Inc\ADP1047-48" & Board_File, Dev_Num)
        End If

        'Set Status Label
        s = Split(Board_File, "\")
        ' s(2) is the file name only when the path has the "\folder\file" shape; a path with fewer
        ' separators raises an error.
        My.Forms.frm_Tools.lblbf.Text = s(2)

    End Sub

    ''' <summary>
    ''' Loads a fixed register file into device slot 0 and labels the session as simulation.
    ''' </summary>
    Sub Sim_Reg()
        Call Load_Reg(Application.StartupPath & "\Restricted\Registers\Sim-Mode.47r", 0)
        My.Forms.frm_Tools.lblrf.Text = "Simulation Mode"

    End Sub

    ''' <summary>
    ''' Releases a COM object and then forces a garbage collection.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            ' obj is passed ByVal, so clearing it affects only this local copy. The Finally block
            ' collects whether or not the release succeeded.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes each board row in display units, then offers to make the file the default.
    ''' </summary>
    Sub Save_Board(ByVal FileName As String, ByVal id As Integer)
        Dim s As String
        Dim i As Integer
        Dim reg_val As Integer

        Dim FileInput1 As System.IO.StreamReader
        Dim FileInput2 As System.IO.StreamReader

        Dim bw As New System.IO.StreamWriter(FileName)
        Dim fname(0 To 1) As String

        For i = 0 To Max_Board_Val
            ' Board_Conversion "Dis" gives display units, and Load_Board reverses this with "Val".
            ' Because reg_val is an Integer, the file holds whole numbers only.
            reg_val = Board_Conversion("Dis", i, Board(i, id))
            ' The space before the unit is written even when the unit is empty, and Load_Board
            ' needs it to find where the value ends.
            bw.WriteLine(Board_Name(i, 0) & " = " & reg_val & " " & Board_Name(i, 1))
        Next
        bw.Close()
        bw.Dispose()

        'Set new file as the default file
        fname(1) = ""
        ' The path is compared with backslashes, as a Mono file dialog gives it with slashes.
        FileName = FileName.Replace("/", "\")
        ' If the path lacks the fixed folder, Split returns one element equal to FileName and the
        ' prompt below is skipped. Otherwise fname(1) is the path below that folder, the same form
        ' the .nr file holds.
        fname = Split(FileName, "DortaTor Inc\ADP1047-48")

        If Dev_Type = "ADP1047" Then
            FileInput1 = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1047.nr")
            s = FileInput1.ReadLine
            FileInput1.Close()
            FileInput1.Dispose()


        Else
            FileInput2 = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1048.nr")
            s = FileInput2.ReadLine
            FileInput2.Close()
            FileInput2.Dispose()

        End If

        ' The user is asked only when the file lies under the fixed folder and differs from the
        ' stored default.
        If fname(0) <> FileName Then
            'If the new file is different from the default file ask to set the new file as default
            If fname(1) <> s Then
                If MsgBox("Do you want to set this file as your default initialization file?", MsgBoxStyle.YesNo) = vbYes Then
                    Update1043nr(fname(1))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Restores board values from EEPROM when its signature is present, and otherwise falls back to
    ''' the default board file.
    ''' </summary>
    Sub Load_Board_EEPROM(ByVal id As Integer)
        Dim i As Integer
        Dim temp As Integer
        Dim Exp As Integer
        Dim Mant As Integer

        ' The same command, mode range and slot layout are used by Save_Board_EEPROM, and the
        ' values land in EEPROM_GUI_Val.
        Call EEPROM(id, &HB2, "R", &H1FF, 0)

        ' 1, 2 and 3 in the first three slots form the signature that Save_Board_EEPROM writes;
        ' any other contents send control to the board file default.
        If EEPROM_GUI_Val(0, 0, id) = 1 And EEPROM_GUI_Val(1, 0, id) = 2 And EEPROM_GUI_Val(2, 0, id) = 3 Then
            'EEPROM DATA IS VALID
            i = 0
            While i <= Max_Board_Val
                ' Row i occupies three slots starting at (i+1)*3, so row 0 uses slots 3 to 5 and
                ' row 20 uses slots 63 to 65.
                Mant = EEPROM_GUI_Val((i + 1) * 3, 0, id)
                Exp = EEPROM_GUI_Val((i + 1) * 3 + 1, 0, id)
                temp = EEPROM_GUI_Val((i + 1) * 3 + 2, 0, id)
                Mant_Exp("V", Board(i, id), Exp, Mant, temp)
                i = i + 1
            End While
            'Page Defaults
            My.Forms.frm_Tools.lblbf.Text = Dev_Type

            Call Cal_Nom(id)
            Call Cal_Limits(id)
        Else
            'EEPROM DATA IS NOT VALID
            Call Load_Default_Board(id)

        End If

        ' The flag is set after either branch. Load_Board reads it to decide whether to reopen the
        ' Setup window, and the default branch runs Load_Board before this line.
        Load_Board_47(id) = True

    End Sub

    ''' <summary>
    ''' Packs every board row into EEPROM_GUI_Val behind the signature and writes it to the device
    ''' EEPROM.
    ''' </summary>
    Sub Save_Board_EEPROM(ByVal id As Integer)
        Dim i As Integer
        Dim temp As Integer
        Dim Exp As Integer
        Dim Mant As Integer

        'tag the board setting updated
        EEPROM_GUI_Val(0, 0, id) = 1
        EEPROM_GUI_Val(1, 0, id) = 2
        EEPROM_GUI_Val(2, 0, id) = 3
        i = 0
        While i <= Max_Board_Val
            ' "ME" splits each value into the three parts that "V" rebuilds in Load_Board_EEPROM.
            Mant_Exp("ME", Board(i, id), Exp, Mant, temp)
            EEPROM_GUI_Val((i + 1) * 3, 0, id) = Mant
            EEPROM_GUI_Val((i + 1) * 3 + 1, 0, id) = Exp
            EEPROM_GUI_Val((i + 1) * 3 + 2, 0, id) = temp
            i = i + 1
        End While
        ' Unlocking comes before both EEPROM passes and locking after them; the "Re" pass runs
        ' before "W" on the same range.
        Set_Val("Unlock EEPROM", id)
        'Normal EEPROM writing
        Call EEPROM(id, &HB2, "Re", &H1FF, 0)
        Call EEPROM(id, &HB2, "W", &H1FF, 0)
        Set_Val("Lock EEPROM", id)
    End Sub

    ''' <summary>
    ''' Overwrites the current device type's .nr file with the single line s, which
    ''' Load_Default_Board, Save_Board and Load_Board then read as the default.
    ''' </summary>
    Sub Update1043nr(ByVal s As String)
        Dim filename As String
        Dim FileOut As System.IO.StreamWriter

        If Dev_Type = "ADP1047" Then
            filename = Application.StartupPath & "\Restricted\Board\1047.nr"
            FileOut = New System.IO.StreamWriter(filename)
            FileOut.WriteLine(s)
            FileOut.Close()
            FileOut.Dispose()

        Else
            filename = Application.StartupPath & "\Restricted\Board\1048.nr"
            FileOut = New System.IO.StreamWriter(filename)
            FileOut.WriteLine(s)
            FileOut.Close()
            FileOut.Dispose()

        End If
        MsgBox("File set as your default initialization file")

    End Sub

    ''' <summary>
    ''' Rows are filled in line order, so the file's lines must follow Board_Name's row order.
    ''' </summary>
    Sub Load_Board(ByVal FileName As String, ByVal id As Integer) ' Loads the defaults and Trim registers
        Dim k As Integer
        Dim i As Integer
        Dim s As String
        Dim tmp As String
        Dim found As Boolean
        Dim frm As Form
        Dim s_a() As String
        Dim FileInput As System.IO.StreamReader
        Dim FileInput1 As System.IO.StreamReader
        Dim DefFile As String

        Dim bw As New System.IO.StreamReader(FileName)

        'Read file to array
        i = 0
        s = bw.ReadLine

        While s IsNot Nothing
            ' Each line reads "name = value unit": the code skips "= " and cuts at the next space,
            ' so "X = 12 V" gives 12. A value with no space after it raises an error.
            k = InStr(s, "=")
            tmp = Mid(s, k + 2)
            k = InStr(tmp, " ")
            tmp = Left(tmp, k - 1)
            Board(i, id) = Board_Conversion("Val", i, Val(tmp))
            s = bw.ReadLine
            i = i + 1
        End While

        'Set Board_Parameter and load Board Setting base on Parameter value
        If Dev_Type = "ADP1048" Then
            ' Row 14 must hold topology 0 or 1. Any other value is replaced from row 6: 1 when row
            ' 6 is above 1, otherwise 0.
            If Board(14, id) <> 0 And Board(14, id) <> 1 Then
                If Board(6, id) > 1 Then
                    Board(14, id) = 1
                Else
                    Board(14, id) = 0
                End If
            End If

            Call Get_Val("Topo", id)

            ' OK copies the board topology into the register. Cancel closes the file and exits the
            ' application without finishing the load.
            If Topo(id) <> Board(14, id) Then
                Select Case MessageBox.Show("Topology settings in the register do not match with board settings. Do you want to overwrite the register value with board value?", "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Case Windows.Forms.DialogResult.OK
                        Topo(id) = Board(14, id)
                        Call Set_Val("Topo", id)

                    Case Windows.Forms.DialogResult.Cancel
                        bw.Close()
                        Application.Exit()
                        Exit Sub

                End Select
            End If

        End If

        If Load_Board_47(id) = True Then
            'Open a new Setup GUI
            found = False
            tmp = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Setup"
            For Each frm In My.Forms.frm_Main.MdiChildren
                If frm.Text = tmp Then
                    My.Forms.frm_Win_Navi.Del_Win(frm.Text)
                    frm.Close()
                    Call Open_Window("Setup", id)
                    found = True
                End If
            Next
            If found = False Then
                Call Open_Window("Setup", id)
            End If
        End If

        bw.Close()
        bw.Dispose()


        'Calculate Voltage for Trim File
        Call Cal_Nom(id)
        ' Both calculations use the board values just read, and Cal_Nom runs on the line before
        ' this one.
        Call Cal_Limits(id)


        'Set new file as the default file
        ReDim s_a(0 To 1)
        s_a(1) = ""

        ' The path is compared with backslashes, as a Mono file dialog gives it with slashes.
        FileName = FileName.Replace("/", "\")
        ' This is the same default-file check as in Save_Board.
        s_a = Split(FileName, "DortaTor Inc\ADP1047-48")

        If Dev_Type = "ADP1047" Then
            FileInput = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1047.nr")
            DefFile = FileInput.ReadLine
            FileInput.Close()
            FileInput.Dispose()
        Else
            FileInput1 = New System.IO.StreamReader(Application.StartupPath & "\Restricted\Board\1048.nr")
            DefFile = FileInput1.ReadLine
            FileInput1.Close()
            FileInput1.Dispose()
        End If

        If s_a(0) <> FileName Then
            'If file is different from the default file ask to set the new file as default
            If s_a(1) <> DefFile Then
                If MsgBox("Do you want to set this file as your default initialization file?", MsgBoxStyle.YesNo) = vbYes Then
                    Call Update1043nr(s_a(1))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bits is 7 for a 1-byte row and 15 for a 2-byte row. regadd serves as both the table row and
    ''' the device address.
    ''' </summary>
    Private Sub Get_Data(ByVal regadd As Integer, ByVal id As Integer)
        Dim TempData As Integer
        Dim Bits As Integer = (8 * Reg(regadd, 2)) - 1

        Call I2C(id, regadd, "R", Bits, 0, TempData)
        Reg_Value(regadd, id) = TempData

    End Sub

    ''' <summary>
    ''' regadd is the device address. The row reached through "4G" supplies the size and the cached
    ''' value, and the write goes to regadd.
    ''' </summary>
    Private Sub Set_Data(ByVal regadd As Integer, ByVal id As Integer)
        Dim Bits As Integer
        Dim TempData As Integer
        Dim regadd_ext As Integer = Ext_Add_Conv(regadd, "4G")

        Bits = (8 * Reg(regadd_ext, 2)) - 1

        TempData = Reg_Value(regadd_ext, id)

        Call I2C(id, regadd, "W", Bits, 0, TempData)

    End Sub

    ''' <summary>
    ''' "Write" pushes cached values to the device and "Read" refreshes the cache from it. After
    ''' either, or after any other type, a last pass writes every writable row back. So "Write"
    ''' writes twice and "Read" writes back what it just read.
    ''' </summary>
    Sub Re_Load_Reg(ByVal id As Integer, ByVal type As String)
        Dim i As Integer
        Dim Write As Boolean
        Dim Read As Boolean


        Select Case type
            Case "Write"
                i = 0
                While i <= Max_Reg_Val
                    'Only covert if register is initiated
                    If Reg(i, 0) <> "" And Reg(i, 3) = 0 Then
                        Write = Reg(i, 1) = "RW" Or Reg(i, 1) = "WO"
                        If Write Then
                            Set_Data(i, id)
                        End If
                    End If
                    i = i + 1
                End While

            Case "Read"
                i = 0
                While i <= Max_Reg_Val
                    'Only covert if register is initiated
                    If Reg(i, 0) <> "" And Reg(i, 3) = 0 Then
                        Read = Reg(i, 1) = "RW" Or Reg(i, 1) = "WO"
                        If Read Then
                            Get_Data(i, id)
                        End If
                    End If
                    i = i + 1
                End While
        End Select

        'Re Load Write cache

        i = 0
        While i <= Max_Reg_Val
            'Only covert if register is initiated
            If Reg(i, 0) <> "" And Reg(i, 3) = 0 Then
                Write = Reg(i, 1) = "RW" Or Reg(i, 1) = "WO"
                If Write Then
                    Set_Data(i, id)
                End If
            End If
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Writes writable registers as Intel HEX data records, whose checksum is the two's complement
    ''' of the sum of the length, address, type and data bytes.
    ''' </summary>
    Sub Save_Hex(ByVal FileName As String, ByVal id As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim s As String
        Dim ByteData As Long
        Dim Writable As Boolean

        Dim bw As New System.IO.StreamWriter(FileName)

        i = 0
        While i <= 155
            Writable = Reg(i, 1) = "RW"
            If Writable = True Then
                Get_Data(i, id)
                If Reg_Value(i, id) > 255 Then
                    'in the case of 16 bit data register
                    s = Convert.ToString(Reg_Value(i, id), 2).PadLeft(16, "0"c)
                    ' Take row 33 (0x21) holding 0x1234: 2+33+0x12+0x34 = 105 and 256-105 = 151,
                    ' so the record is ":0200210012 3497" without the space. Unlike Save_Reg, this
                    ' does not check the exclusion flag.
                    ByteData = (2 + i + Convert.ToInt32(Microsoft.VisualBasic.Left(s, 8), 2) + (Reg_Value(i, id) And 255))
                    ByteData = 256 - ByteData
                    ByteData = ByteData And 255

                    ' The two-byte form is chosen by value above 255, not by Reg(i,2), so a 2-byte
                    ' row holding 255 or less is written with one data byte. The high address byte
                    ' is fixed at 00, which fits because i is at most 155.
                    bw.WriteLine(":0200" + rHex(i) + "00" + rHex_word(Reg_Value(i, id)) + rHex(ByteData))
                Else
                    ByteData = 1 + i + Reg_Value(i, id)
                    ByteData = 256 - ByteData
                    ByteData = ByteData And 255
                    bw.WriteLine(":0100" + rHex(i) + "00" + rHex(Reg_Value(i, id)) + rHex(ByteData))
                End If
            End If
            i = i + 1
        End While

        j = 0
        i = 256
        ' j is the offset from 256. The constants 256 and 255 are the length byte (2 or 1) plus
        ' 254 + j, which is how the checksum counts the address bytes from Ext_Add_Conv.
        While i <= 405
            Writable = Reg(i, 1) = "RW"
            If Writable = True Then
                Get_Data(i, id)
                If Reg_Value(i, id) > 255 Then
                    'in the case of 16 bit data register
                    s = Convert.ToString(Reg_Value(i, id), 2).PadLeft(16, "0"c)

                    ByteData = (256 + j + Convert.ToInt32(Microsoft.VisualBasic.Left(s, 8), 2) + (Reg_Value(i, id) And 255))
                    ByteData = 256 - ByteData
                    ByteData = ByteData And 255

                    bw.WriteLine(":02" + Ext_Add_Conv(i, "hex") + "00" + rHex_word(Reg_Value(i, id)) + rHex(ByteData))
                Else
                    ByteData = (255 + j + Reg_Value(i, id))
                    ByteData = 256 - ByteData
                    ByteData = ByteData And 255
                    bw.WriteLine(":01" + Ext_Add_Conv(i, "hex") + "00" + rHex(Reg_Value(i, id)) + rHex(ByteData))
                End If
            End If
            j = j + 1
            i = i + 1
        End While
        ' This is the Intel HEX end-of-file record.
        bw.WriteLine(":00000001FF")
        bw.Close()
        bw.Dispose()


    End Sub

    ''' <summary>
    ''' Pads to two hex digits. Every input here lies from 0 to 255.
    ''' </summary>
    Private Function rHex(ByVal s As Long) As String
        If s < &H10 Then
            rHex = "0" + Hex(s)
        Else
            rHex = Hex(s)
        End If

    End Function

    ''' <summary>
    ''' Called only for values above 255, which have three or four hex digits, so one leading zero
    ''' gives four.
    ''' </summary>
    Private Function rHex_word(ByVal s As Long) As String
        If s < &H1000 Then
            rHex_word = "0" + Hex(s)
        Else
            rHex_word = Hex(s)
        End If

    End Function

End Module
