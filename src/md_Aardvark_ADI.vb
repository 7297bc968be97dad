' Finds Aardvark I2C adapters, registers the devices found behind them, and carries all register
' and EEPROM traffic to those devices, with a simulation path that works on the cached arrays
' instead of the bus. Find_Devices opens the adapters and fills Device_Address_Temp with one row
' per adapter holding its handle, unique id and the addresses that answered. Add_Devices turns the
' chosen rows into the per-device Device_Address table and carries cached register values across
' the renumbering. I2C and EEPROM address a device by its row index id, and a failed I2C call is
' retried through Communication_Filter before Communication_Lost takes over. The shared Scan flag
' silences I2C while a scan or a loss is being handled, and Attempts links a first try with its
' retries.
Imports TotalPhase
Imports TotalPhase.AardvarkApi
Imports TotalPhase.AardvarkI2cFlags
Imports System.Math
Imports System.Windows.Forms
Module md_Aardvark_ADI
    ''' <summary>
    ''' Scans every attached adapter for responding devices and records them in Device_Address_Temp,
    ''' one row per opened adapter: column 0 the handle, column 1 the unique id, columns from 2 the
    ''' bus addresses that answered. It first tears down the previous session by closing device
    ''' windows and handles, so it must run before Add_Devices, which reads these rows.
    ''' </summary>
    Public Sub Find_Devices()
        Dim num As Integer, i As Integer, j As Integer, m As Integer
        Dim bytes_out(15) As Byte, b_data(15) As Byte, n As Integer, dev_count As Integer, ack As Int32, port As Integer, frm As Form
        ' Scan stays True until Add_Devices clears it, so I2C does nothing while the adapters are
        ' being reopened and probed.
        Scan = True
        Ardvk_Handle_Ary(0, 0) = 1
        Ardvk_Handle_Ary(0, 1) = 2
        Array.Clear(Aardvark_Ary, 0, 8)
        Array.Clear(Ardvk_Handle_Ary, 0, 8 * 2)
        Array.Clear(Device_Address_Temp, 0, 8 * 11)
        ' Device windows are named after their device index, so the names "0" to Num_Dev cover the
        ' open device windows; each is removed from the navigator before it closes.
        For i = 0 To Num_Dev
            For Each frm In frm_Main.MdiChildren
                If frm.Name = i.ToString Then
                    frm_Win_Navi.Del_Win(frm.Text)
                    frm.Close()
                End If
            Next
        Next
        ' Column 0 of Device_Address holds the adapter handle of each device row, so the previous
        ' session's handles are closed before the adapters are searched again.
        If Num_Dev > 0 Then
            For i = 0 To Num_Dev - 1
                aa_close((Device_Address(i, 0)))
            Next
        End If
        ' aa_find_devices fills Aardvark_Ary with port numbers and returns how many adapters it
        ' saw; negative entries are skipped, and a port gets a row only when aa_open turns it into
        ' a positive handle.
        num = aa_find_devices(16, Aardvark_Ary)
        dev_count = 0
        If num > 0 Then
            For i = 0 To num - 1
                If (Aardvark_Ary(i) >= 0) Then
                    ' Open the device
                    port = aa_open(Aardvark_Ary(i))
                    ' Check for valid handle, error otherwise
                    If (port > 0) Then
                        Ardvk_Handle_Ary(dev_count, 0) = port
                        ' Ensure that the I2C subsystem is enabled
                        aa_configure(Ardvk_Handle_Ary(dev_count, 0), AardvarkConfig.AA_CONFIG_SPI_I2C)
                        ' Enable the I2C pull-up resistors
                        aa_i2c_pullup(Ardvk_Handle_Ary(dev_count, 0), AA_I2C_PULLUP_BOTH)
                        ' The unique id in column 1 is what Add_Devices and Communication_Lost use
                        ' to tell adapters apart, since handles change on every scan.
                        Ardvk_Handle_Ary(dev_count, 1) = aa_unique_id(Ardvk_Handle_Ary(dev_count, 0))
                        ' Turn on Aardvark target power
                        aa_target_power(Ardvk_Handle_Ary(dev_count, 0), AA_TARGET_POWER_BOTH)
                        dev_count += 1
                    End If
                End If
            Next
            ' dev_count becomes the index of the last opened row, so the probe loop runs 0 To
            ' dev_count; with no adapter opened it is -1 and the loop is skipped.
            dev_count -= 1
            bytes_out(0) = &H9A
            For n = 0 To dev_count
                j = 0
                For m = 1 To 127
                    ' Clearing the reply byte before each probe keeps an address that does not
                    ' answer from matching on the previous address's reply.
                    b_data(0) = 0
                    ' Each 7-bit address from 1 to 127 is sent the byte &H9A without a stop and
                    ' then read for one byte; the ack values are not checked, only the byte that
                    ' came back.
                    ack = aa_i2c_write(Ardvk_Handle_Ary(n, 0), m, AA_I2C_NO_STOP, 1, bytes_out)
                    ack = aa_i2c_read(Ardvk_Handle_Ary(n, 0), m, AA_I2C_NO_FLAGS, 1, b_data)
                    ' A reply of &H47 stores the address in the next free column (j + 2) and
                    ' copies the handle and unique id into columns 0 and 1; Dev_Type ends up with
                    ' the type of the last match over all adapters.
                    If b_data(0) = &H47 Then
                        Dev_Type = "ADP1047"
                        Device_Address_Temp(n, j + 2) = m
                        Device_Address_Temp(n, 0) = Ardvk_Handle_Ary(n, 0)
                        Device_Address_Temp(n, 1) = Ardvk_Handle_Ary(n, 1)
                        j += 1
                    End If
                Next m
                ' The second pass, looking for a reply of &H48, runs only when the first pass
                ' found nothing on this adapter, so one adapter's row holds addresses of a single
                ' device type.
                If j = 0 Then
                    For m = 1 To 127
                        b_data(0) = 0
                        ack = aa_i2c_write(Ardvk_Handle_Ary(n, 0), m, AA_I2C_NO_STOP, 1, bytes_out)
                        ack = aa_i2c_read(Ardvk_Handle_Ary(n, 0), m, AA_I2C_NO_FLAGS, 1, b_data)
                        If b_data(0) = &H48 Then
                            Dev_Type = "ADP1048"
                            Device_Address_Temp(n, j + 2) = m
                            Device_Address_Temp(n, 0) = Ardvk_Handle_Ary(n, 0)
                            Device_Address_Temp(n, 1) = Ardvk_Handle_Ary(n, 1)
                            j += 1
                        End If
                    Next m
                End If
                ' Num_Dev_SUP is overwritten for each adapter, so after the loop it holds the
                ' count from the adapter probed last.
                Num_Dev_SUP = j
                ' An adapter without devices also keeps column 0 of its row at zero, so besides
                ' being closed here it is skipped by Add_Devices.
                If j = 0 Then
                    aa_close(Ardvk_Handle_Ary(n, 0))
                End If
            Next
        End If
    End Sub



    ''' <summary>
    ''' Builds the device table Device_Address from the scan rows whose column 10 is -1, one device
    ''' row per found address, then sets up the main window for the result. Cached register values
    ''' and open windows of devices already known before the scan are carried to their new indexes,
    ''' matched by unique id and bus address. Clearing Scan here lets I2C use the bus again.
    ''' </summary>
    Public Sub Add_Devices()
        Dim b_counter As Integer, c_counter As Integer, frm As Form
        Dim ADP1047_Name As String, ADP1047_exists As Boolean
        Dim Reg_Temp_tt(Max_Reg_Val, 63) As Integer, Board_Temp_tt(Max_Board_Val, 63) As Int64
        Dim Device_Address_Temp_tt(63, 3) As Integer
        Dim i_id(63) As Integer
        ' The old device table, register cache and board values are copied into local arrays
        ' first, because the shared arrays are cleared and refilled under new indexes below.
        For b_counter = 0 To 63
            For c_counter = 0 To 3
                Device_Address_Temp_tt(b_counter, c_counter) = Device_Address(b_counter, c_counter)
            Next
            'Loop to move Values to temp arrays.
            For c_counter = 0 To Max_Reg_Val
                Reg_Temp_tt(c_counter, b_counter) = Reg_Value(c_counter, b_counter)
            Next
            For c_counter = 0 To Max_Board_Val
                Board_Temp_tt(c_counter, b_counter) = Board(c_counter, b_counter)
            Next
        Next
        b_counter = 0
        ' Only Device_Address and Reg_Value are emptied here; Board keeps its contents.
        Array.Clear(Device_Address, 0, 64 * 4)
        Array.Clear(Reg_Value, 0, 512 * 64)
        Num_Dev = 0
        For c_counter = 0 To 7
            If Device_Address_Temp(c_counter, 0) <> 0 Then
                ' Scan rows without -1 in column 10 still hold an open handle from Find_Devices,
                ' so they are closed instead of registered.
                If Device_Address_Temp(c_counter, 10) = -1 Then
                    ' Columns 2 to 9 are the address slots of a scan row; a zero address marks an
                    ' empty slot and adds no device.
                    For Add_Id As Integer = 2 To 9
                        If Device_Address_Temp(c_counter, Add_Id) <> 0 Then
                            Device_Address(Num_Dev, 0) = Device_Address_Temp(c_counter, 0)
                            Device_Address(Num_Dev, 1) = Device_Address_Temp(c_counter, 1)
                            Device_Address(Num_Dev, 2) = Device_Address_Temp(c_counter, Add_Id)
                            ' The display name is the unique id's decimal text from the eighth
                            ' character on; an id printed as 2237012345 gives "345".
                            ADP1047_Name = Device_Address_Temp(c_counter, 1).ToString
                            ADP1047_Name = ADP1047_Name.Substring(7)
                            Device_Address(Num_Dev, 3) = ADP1047_Name
                            ADP1047_exists = False
                            For cb As Integer = 0 To 63
                                ' A new device matches an old row when both unique id and bus
                                ' address are equal; its cached registers then move from old index
                                ' cb to new index Num_Dev, and windows named cb are renamed to the
                                ' new index so they keep pointing at the same device.
                                If (Device_Address(Num_Dev, 1) = Device_Address_Temp_tt(cb, 1)) And (Device_Address(Num_Dev, 2) = Device_Address_Temp_tt(cb, 2)) Then
                                    i_id(Num_Dev) = cb
                                    For ctr_b As Integer = 0 To Max_Reg_Val
                                        Reg_Value(ctr_b, Num_Dev) = Reg_Temp_tt(ctr_b, cb)
                                    Next
                                    For Each frm In frm_Main.MdiChildren
                                        If frm.Name = cb.ToString Then
                                            frm.Name = Num_Dev
                                        End If
                                    Next
                                    For Each frm In frm_Main.MdiChildren
                                        If frm.Name = cb.ToString Then
                                            frm.Name = Num_Dev
                                        End If
                                    Next
                                    ADP1047_exists = True
                                End If
                            Next
                            If Not ADP1047_exists Then
                            End If
                            Num_Dev += 1
                        End If
                    Next Add_Id
                    ' Counts adapters, not devices.
                    b_counter += 1
                Else
                    aa_close(Device_Address_Temp(c_counter, 0))
                End If
            End If
        Next
        ' b_counter rises once per registered adapter row, not per device, so No_of_Aardvark
        ' counts adapters.
        No_of_Aardvark = b_counter
        ' With no device registered the program runs in simulation mode, where I2C and EEPROM work
        ' only on the cached arrays; Sim_Reg is called to prepare them.
        Simulation_Mode = IIf(Num_Dev = 0, True, False)
        Scan = False
        If Simulation_Mode Then
            Sim_Reg()
        Else
            frm_Tools.lblrf.Text = Dev_Type
        End If
        frm_Link.frm_Link_Setup()
        ' The Setup window opens by itself only when exactly one device (id 0) exists, or in
        ' simulation.
        If Num_Dev = 1 Or Simulation_Mode Then
            Open_Window("Setup", 0)
        End If
        ' Str puts a leading space before each positive version number in the title.
        frm_Main.Text = "Example Semiconductor Corp. - " & Dev_Type & " - Digital Power Factor Correction - Version : " & Str(My.Application.Info.Version.Major) & "." & Str(My.Application.Info.Version.Minor) & "." & Str(My.Application.Info.Version.Build)
    End Sub

    ''' <summary>
    ''' Reads or writes the bit field high_bit..low_bit of one register of device id. The register's
    ''' row in the Reg table gives its access type (column 1) and width in bytes (column 2); a read
    ''' returns the field shifted down to bit 0 in data, a write shifts data up and sends it.
    ''' Reg_Value(REG_Index, id) caches the whole register after every read or write and is the only
    ''' source in simulation mode. While Scan is True nothing happens and False is returned.
    ''' </summary>
    Public Function I2C(ByVal id As Integer, ByVal reg_pointer As Integer, ByVal rw As String, ByVal high_bit As Integer, ByVal low_bit As Integer, ByRef data As Integer) As Boolean
        ' Activating  write and read functions from Aardvark API
        Dim slave_addr As Integer, bytes_out(15) As Byte, bytes_in(15) As Byte, command(15) As Byte, handle As Long
        Dim ack As Int32, i As Integer, j As Integer, rw_type As String, data_lw As Integer, data_temp1 As Integer, REG_Index As Integer
        If Not Scan Then
            ' The first try of a call is kept for the retries in Communication_Filter.
            If Attempts = 0 Then Temp_id = id : Temp_reg_pointer = reg_pointer : Temp_rw = rw : Temp_high_bit = high_bit : Temp_low_bit = low_bit : Temp_data = data
            ' Ext_Add_Conv with "4G" maps the register pointer to its row in the Reg and Reg_Value
            ' tables.
            REG_Index = Ext_Add_Conv(reg_pointer, "4G")
            rw_type = Reg(REG_Index, 1) 'Extracting the RO or RW type value from reg table.
            ' Every read, even of an RW register, goes through the "RO" branch; only writes to RW
            ' registers reach "RW" or "WO".
            If rw_type = "RW" And rw = "R" Then
                rw_type = "RO"
            End If
            ' A write that covers the whole register needs no read-modify-write, so it becomes
            ' "WO": for a 2-byte register, high_bit 15 with low_bit 0 qualifies.
            If (rw_type = "RW") And (low_bit = 0) And high_bit = (Reg(REG_Index, 2) * 8) - 1 Then rw_type = "WO"
            handle = Device_Address(id, 0) 'Loading the handles
            slave_addr = Device_Address(id, 2)
            j = Reg(REG_Index, 2) 'Loading the byte value
            ' Pointers above 255 go out as two bytes, 254 then the low byte, and i counts the
            ' pointer bytes; for pointer 419 the bytes are 254 and 163, and reg_pointer stays 419
            ' as 163 + 256.
            If reg_pointer > 255 Then
                bytes_out(1) = (reg_pointer) And 255
                bytes_out(0) = 254
                i = 2
                reg_pointer = bytes_out(1) + 256
            Else
                bytes_out(0) = (reg_pointer)
                i = 1
            End If
            '*************************************loading the bytes***************************' code to extract the value from particular address
            Dim k As Integer, tempr As Integer, temprr As Integer
            k = 0
            tempr = 0
            ' tempr becomes the field mask: low_bit 2 and high_bit 4 give 4 + 8 + 16 = 28.
            For k = low_bit To high_bit
                tempr = tempr + (2 ^ k) 'Not adding 1 because k varies from 0-7 & 2^0=1)
            Next
            '*****************************************loading 0's last 8 bits*****************'code to generate a code to find the last instance of 0.
            k = 0
            temprr = 0
            ' temprr starts as all bits of the j-byte register and after the subtraction keeps
            ' only the bits outside the field; a 1-byte register with mask 28 gives 255 - 28 =
            ' 227.
            For k = 0 To (j * 8) - 1
                temprr = temprr + (2 ^ k)
            Next
            temprr = temprr - tempr
            ' data_lw keeps the caller's value before any shift, for the spy log.
            data_lw = data
            If rw <> "R" Then
                frm_Link.btn_EEPROM.BackgroundImage = frm_Main.imlst_EEPROM.Images(0)
            End If
            Select Case rw_type
                '************************************************Read_LSB for Read Only Register********************************
                Case "RO"
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_STOP, i, bytes_out)
                        ack = aa_i2c_read(handle, slave_addr, AA_I2C_NO_FLAGS, j, bytes_in)
                        ' The j bytes read are joined least significant first: bytes 34h then 12h
                        ' give 1234h.
                        data = 0
                        For k = 0 To j - 1
                            data = data + ((bytes_in(k)) * (256 ^ k))
                        Next
                        Reg_Value(REG_Index, id) = data
                    Else
                        data = Reg_Value(REG_Index, id)
                        ack = 1
                    End If
                    ' The field is masked and shifted down: raw 92 with mask 28 and low_bit 2
                    ' gives (92 And 28) / 4 = 7; the division is exact because the masked value is
                    ' a multiple of 2 ^ low_bit.
                    data = (data And tempr) / (2 ^ low_bit)
                Case "RW"
                    k = 0
                    tempr = 0
                    For k = low_bit To high_bit
                        tempr = tempr + (2 ^ k)
                    Next
                    '*****************************************loading 0's last 8 bits*****************'code to generate a code to find the last instance of 0.
                    k = 0
                    temprr = 0
                    For k = 0 To (j * 8) - 1
                        temprr = temprr + (2 ^ k)
                    Next
                    temprr = temprr - tempr
                    '*********************************************************************************
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_STOP, i, bytes_out)
                        ack = aa_i2c_read(handle, slave_addr, AA_I2C_NO_FLAGS, j, bytes_in)
                        data_temp1 = 0
                        For k = 0 To j - 1
                            data_temp1 = data_temp1 + ((bytes_in(k)) * (256 ^ k))
                        Next
                    Else
                        data_temp1 = Reg_Value(REG_Index, id)
                        ack = 1
                    End If
                    ' Read-modify-write: the bits outside the field come from the current value
                    ' and the new field is shifted in; current 92 with temprr 227 keeps 64, data 3
                    ' at low_bit 2 becomes 12, so 76 is written.
                    data_temp1 = data_temp1 And temprr
                    data = data * (2 ^ low_bit)
                    data = data Or data_temp1
                    ' The write frame is the pointer bytes followed by the value low byte first,
                    ' so j grows by the number of pointer bytes; for a 1-byte register the
                    ' high-byte slot is filled but not sent, and at most two data bytes are placed
                    ' in the frame.
                    If i = 1 Then
                        command(0) = reg_pointer
                        command(1) = data And &HFF 'Extracting LSB using AND Function
                        If j > 1 Then
                            command(2) = (data - command(1)) / (256)
                        Else
                            command(2) = 0
                        End If
                        j += 1
                    Else
                        command(0) = bytes_out(0)
                        command(1) = bytes_out(1)
                        command(2) = (data And &HFF)
                        If j > 1 Then
                            command(3) = (data - command(2)) / (256)
                        Else
                            command(3) = 0
                        End If
                        j += 2
                    End If
                    ' The cache takes the new value before the write is sent, so it holds it
                    ' whether or not the write is acknowledged.
                    Reg_Value(REG_Index, id) = data
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, j, command)
                    Else
                        ack = 1
                    End If
                Case "WO"
                    ' "WO" sends the shifted value without reading first, so the whole register is
                    ' replaced by it.
                    data = data * (2 ^ low_bit)
                    If i = 1 Then
                        command(0) = reg_pointer
                        command(1) = data And &HFF 'Extracting LSB using AND Function
                        If j > 1 Then
                            command(2) = (data - command(1)) / (256)
                        Else
                            command(2) = 0
                        End If
                        j += 1
                    Else
                        command(0) = bytes_out(0)
                        command(1) = bytes_out(1)
                        command(2) = (data And &HFF)
                        If j > 1 Then
                            command(3) = (data - command(2)) / (256)
                        Else
                            command(3) = 0
                        End If
                        j += 2
                    End If
                    Reg_Value(REG_Index, id) = data
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, j, command)
                    Else
                        ack = 1
                    End If
                ' "S" sends only bytes_out(0) with no data: the pointer itself, or 254 for a
                ' pointer above 255.
                Case "S"
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 1, bytes_out)
                    Else
                        ack = 1
                    End If
            End Select

            ' A spy row is added only when the spy window can take focus, the matching read or
            ' write filter is ticked, and neither Spy_Pause nor DBR is set; it shows the cached
            ' register value and the caller's original data.
            If frm_Spy.CanFocus And ((frm_Spy.ckbx_Read.Checked And rw = "R") Or (frm_Spy.ckbx_Write.Checked And rw = "W")) And Not Spy_Pause And Not DBR Then
                Dim lst As ListViewItem
                lst = frm_Spy.lv.Items.Add("..." & Str((Device_Address(id, 3))))
                lst.SubItems.Add(Hex(Device_Address(id, 2)) & "h")
                lst.SubItems.Add(Ext_Add_Conv(reg_pointer, "IC"))
                lst.SubItems.Add(rw_type)
                lst.SubItems.Add(Hex(Reg_Value(REG_Index, id)) & "h")
                lst.SubItems.Add("[" & high_bit & ":" & low_bit & "]")
                lst.SubItems.Add(Hex(data_lw) & "h")
            End If
            ' Error handling routine
            If ack < 1 Then
                ' The retries' result and data stand for this call.
                I2C = Communication_Filter(ack, id, data)
            Else
                ' Reached when the last bus call returned a positive count, or in simulation where
                ' ack is set to 1; Attempts goes back to 0 so the next call's first try is stored
                ' again.
                I2C = True
                Attempts = 0
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads, reloads or writes one 512-byte EEPROM page of device id, kept in
    ''' EEPROM_GUI_Val(offset, page index, id). page_pointer is sent as the page command, and its
    ''' low four bits minus 2 give the page index: a low nibble of 2 is index 0, 3 is index 1. In
    ''' simulation mode no bus traffic happens and the arrays keep their contents.
    ''' </summary>
    Public Function EEPROM(ByVal id As Integer, ByVal page_pointer As Integer, ByVal rw As String, ByVal end_byte As Integer, ByVal start_byte As Integer) As Boolean
        Dim bytes_in(512) As Byte, bytes_out(15) As Byte, sequence(512) As Byte
        Dim byte_number As Integer, handle As Long, slave_addr As Integer, ack As Int32, i As Integer, j As Integer, byte_index As Integer
        Dim byte_transfer_count As Integer, transfer_sequence As Integer

        handle = Device_Address(id, 0) 'Loading the handles
        slave_addr = Device_Address(id, 2)
        bytes_out(0) = page_pointer
        Select Case rw
            Case "R"

                ' Reads are split into blocks of at most 255 bytes: a span end_byte - start_byte
                ' below 255 is one block, below 510 two, otherwise three. Reading 0 to 300 gives
                ' blocks of 255 and 46 bytes; 0 to 511 gives 255, 255 and 2.
                If (end_byte - start_byte) < 255 Then
                    transfer_sequence = 1
                ElseIf (end_byte - start_byte) < 510 Then
                    transfer_sequence = 2
                Else
                    transfer_sequence = 3
                End If
                If transfer_sequence = 1 Then
                    byte_transfer_count = (end_byte - start_byte) + 1
                Else
                    byte_transfer_count = 255
                End If
                ' Each block sends &HD2 with the block length, then &HD3 with the start offset low
                ' byte first, then the page pointer without a stop, and reads the block.
                sequence(0) = &HD2
                sequence(1) = CByte(byte_transfer_count)
                If Not Simulation_Mode Then
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 2, sequence)
                Else
                    ack = 1
                End If
                sequence(1) = (start_byte) And 255
                sequence(2) = CByte(((start_byte) And 65280) / 256)
                sequence(0) = &HD3
                If Not Simulation_Mode Then
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_STOP, 1, bytes_out)
                    ack = aa_i2c_read(handle, slave_addr, AA_I2C_NO_FLAGS, byte_transfer_count + 1, bytes_in)
                Else
                    ack = 1
                End If
                byte_number = ((page_pointer) And 15) - 2
                'loading the variables into the EEPROM value Arrays; in simulation mode nothing was
                ' read and the arrays keep the page
                byte_index = 1
                ' The read returns one byte more than the block length and bytes_in(0) is skipped,
                ' so byte_index starts at 1 and bytes_in(1) lands at offset start_byte.
                For i = start_byte To start_byte + byte_transfer_count - 1
                    If Not Simulation_Mode Then EEPROM_GUI_Val(i, byte_number, id) = bytes_in(byte_index)
                    byte_index += 1
                Next
                If transfer_sequence > 1 Then
                    If transfer_sequence = 2 Then
                        ' The second block takes what is left after 255 bytes in the two-block
                        ' case, or a full 255 when a third block follows; its offsets start at
                        ' start_byte + 255.
                        byte_transfer_count = end_byte - start_byte + 1 - 255
                    Else
                        byte_transfer_count = 255
                    End If
                    sequence(0) = &HD2
                    sequence(1) = CByte(byte_transfer_count)
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 2, sequence)
                    Else
                        ack = 1
                    End If
                    sequence(1) = (start_byte + 255) And 255
                    sequence(2) = CByte(((start_byte + 255) And 65280) / 256)
                    sequence(0) = &HD3
                    If Not Simulation_Mode Then
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                        ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_STOP, 1, bytes_out)
                        ack = aa_i2c_read(handle, slave_addr, AA_I2C_NO_FLAGS, byte_transfer_count + 1, bytes_in)
                    Else
                        ack = 1
                    End If
                    byte_index = 1
                    For i = start_byte + 255 To start_byte + byte_transfer_count - 1 + 255
                        If Not Simulation_Mode Then EEPROM_GUI_Val(i, byte_number, id) = bytes_in(byte_index)
                        byte_index += 1
                    Next
                    If transfer_sequence = 3 Then
                        ' The third block takes the rest after 510 bytes: for 0 to 511 that is 511
                        ' - 0 - 509 = 2 bytes, at offsets 510 and 511.
                        byte_transfer_count = end_byte - start_byte - 509
                        sequence(0) = &HD2
                        sequence(1) = CByte(byte_transfer_count)
                        If Not Simulation_Mode Then
                            ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 2, sequence)
                        Else
                            ack = 1
                        End If
                        sequence(1) = (start_byte + 510) And 255
                        sequence(2) = CByte(((start_byte + 510) And 65280) / 256)
                        sequence(0) = &HD3
                        If Not Simulation_Mode Then
                            ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                            ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_STOP, 1, bytes_out)
                            ack = aa_i2c_read(handle, slave_addr, AA_I2C_NO_FLAGS, byte_transfer_count + 1, bytes_in)
                        Else
                            ack = 1
                        End If
                        byte_index = 1
                        For i = start_byte + 510 To start_byte + byte_transfer_count - 1 + 510
                            If Not Simulation_Mode Then EEPROM_GUI_Val(i, byte_number, id) = bytes_in(byte_index)
                            byte_index += 1
                        Next
                    End If
                End If
            ' "Re" sends &HD4 with the page pointer's low nibble (byte_number + 2), then waits 50
            ' ms in Delay before returning.
            Case "Re"
                byte_number = ((page_pointer) And 15) - 2
                If Not Simulation_Mode Then
                    sequence(1) = byte_number + 2
                    sequence(0) = &HD4
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 2, sequence)
                    Delay(50)
                Else
                    ack = 1
                End If
            ' A write sends the whole page in three blocks whatever start_byte and end_byte are:
            ' offset 0 with 255 bytes, offset 255 (&HFF, 0) with 255 bytes, and offset 510 (&HFE,
            ' 1) with 2 bytes. Each data frame is the page pointer, a length byte and the data, so
            ' 255 data bytes make 257 frame bytes and 2 make 4.
            Case "W"
                byte_number = ((page_pointer) And 15) - 2
                If Not Simulation_Mode Then
                    sequence(1) = 0
                    sequence(2) = 0
                    sequence(0) = &HD3
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                    sequence(1) = &HFF
                    sequence(0) = page_pointer
                    For j = 0 To (255 - 1)
                        sequence(j + 2) = CType(EEPROM_GUI_Val(j, byte_number, id), Byte)
                    Next
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 256 + 1, sequence)
                    sequence(1) = &HFF
                    sequence(2) = 0
                    sequence(0) = &HD3
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                    sequence(1) = &HFF
                    sequence(0) = page_pointer
                    For j = 0 To (255 - 1)
                        sequence(j + 2) = CType(EEPROM_GUI_Val(j + 255, byte_number, id), Byte)
                    Next
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 256 + 1, sequence)
                    sequence(1) = &HFE
                    sequence(2) = 1
                    sequence(0) = &HD3
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 3, sequence)
                    sequence(1) = 2
                    sequence(0) = page_pointer
                    For j = 0 To 1
                        sequence(j + 2) = CType(EEPROM_GUI_Val(j + 510, byte_number, id), Byte)
                    Next
                    ack = aa_i2c_write(handle, slave_addr, AA_I2C_NO_FLAGS, 2 + 2, sequence)
                Else
                    ack = 1
                End If
        End Select 'End select loop for read and write

        ' Error handling routine
        If ack < 1 Then
            ' Communication_Filter repeats the I2C call stored in the Temp_ fields; its result is
            ' not used here, and EEPROM returns False.
            Communication_Filter(ack, id)
            EEPROM = False
        Else
            EEPROM = True
            Attempts = 0
        End If
    End Function

    ''' <summary>
    ''' Zeros the cached register and board values of one device column; the device's row in
    ''' Device_Address is left in place.
    ''' </summary>
    Public Sub Clear_Dev_Arrays(ByVal id As Integer)
        Dim ctr As Integer
        For ctr = 0 To Max_Reg_Val
            Reg_Value(ctr, id) = 0
        Next
        For ctr = 0 To Max_Board_Val
            Board(ctr, id) = 0
        Next
    End Sub

    Public Function Communication_Filter(ByVal error_code As Integer, ByVal id As Integer, Optional ByRef data As Integer = 0) As Boolean
        ' Up to five retries follow one failure. Attempts is reset by the next success or on
        ' giving up. The retry repeats the first try that I2C kept in the Temp_ values, from a copy
        ' of its data so that a retry does not shift it again, and hands back its result and data.
        If Attempts > 4 Then
            ' On giving up the function value is never set, so False goes back to the failing I2C
            ' call.
            Attempts = 0
            Communication_Lost(error_code, id)
        Else
            Attempts += 1
            data = Temp_data
            Communication_Filter = I2C(Temp_id, Temp_reg_pointer, Temp_rw, Temp_high_bit, Temp_low_bit, data)
        End If
    End Function

    ''' <summary>
    ''' Handles a connection given up after the retries. An error_code of 0 concerns only device id;
    ''' any other code is taken as the whole adapter lost, and every device sharing id's unique id
    ''' is listed and asked about. For each device Yes keeps its cached arrays and No clears them
    ''' with Clear_Dev_Arrays; its windows close either way. Scan is set True, so I2C stays silent
    ''' until Add_Devices clears it again; the device list form is shown at the end.
    ''' </summary>
    Public Sub Communication_Lost(ByVal error_code As Integer, ByVal id As Integer)
        Dim i As Integer, counter As Integer, ctr As Integer, frm As Form
        Dim adp_list_row(7) As Integer
        Dim adp_list As String = ""
        counter = 0
        Scan = True
        If error_code = 0 Then
            Select Case MessageBox.Show("Communication lost with device " & Hex(Device_Address(id, 2)) & "h, connected to Aaardvark - " & Device_Address(id, 1) & ", Would you like to save the register settings?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) 'Ask if user wants to save.
                Case DialogResult.Yes 'If the user wants to save...
                Case DialogResult.No
                    Clear_Dev_Arrays(id)
            End Select
            For Each frm In frm_Main.MdiChildren
                If frm.Name = id.ToString Then
                    frm_Win_Navi.Del_Win(frm.Text)
                    frm.Close()
                End If
            Next
        Else
            ' adp_list_row holds up to eight device rows, matching the eight address slots of one
            ' scan row.
            For i = 0 To Num_Dev - 1
                If Device_Address(i, 1) = Device_Address(id, 1) Then
                    adp_list = adp_list & Hex(Device_Address(i, 2)) & "h, "
                    adp_list_row(counter) = i
                    counter += 1
                End If
            Next
            MessageBox.Show("Communication lost with devices " & adp_list & " connected to Aaardvark - " & Device_Address(id, 1) & ".", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            For ctr = 0 To counter - 1
                Select Case MessageBox.Show("Would you like to save the register settings for device " & Hex(Device_Address(adp_list_row(ctr), 2)) & "h, connected to Aaardvark - " & Device_Address(adp_list_row(ctr), 1) & " ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) 'Ask if user wants to save.
                    Case DialogResult.Yes 'If the user wants to save...
                    Case DialogResult.No
                        Clear_Dev_Arrays(adp_list_row(ctr))

                End Select
                For Each frm In frm_Main.MdiChildren
                    If frm.Name = adp_list_row(ctr).ToString Then
                        frm_Win_Navi.Del_Win(frm.Text)
                        frm.Close()
                    End If
                Next
            Next
        End If
        frm_Devices.Show()
    End Sub

    Public Sub Close_Aardvark()
        Dim i As Long
        ' The registered adapters are the scan rows that Add_Devices took (column 10 is -1).
        For i = 0 To 7
            If Device_Address_Temp(i, 10) = -1 Then aa_close(Device_Address_Temp(i, 0))
        Next

    End Sub

    ''' <summary>
    ''' Busy-waits on the system clock until MiliSeconds have passed; the loop never yields, so the
    ''' calling thread is held for the whole interval.
    ''' </summary>
    Public Sub Delay(ByVal MiliSeconds As Integer)
        Dim StartTime, EndTime As Date
        StartTime = Now
        EndTime = Now
        Dim elp_time As TimeSpan = EndTime.Subtract(StartTime)
        While elp_time.TotalMilliseconds < MiliSeconds
            EndTime = Now
            elp_time = EndTime.Subtract(StartTime)
        End While

    End Sub

End Module
