''' <summary>
''' Lists the registers from the shared Reg table and lets the user read, write or send the selected
''' one over I2C, showing its value as hex, decimal and 16 bits in a Flash movie. Selecting a row
''' resolves a register index; frm_Registers_Setup lays out the controls from that register's access
''' type and byte count, and Get_Data or btn_WriteSend_Click call I2C with the form's Name parsed as
''' the device number. The hex box, the decimal box and the Flash bit buttons keep each other in
''' step through TextChanged events and FSCommand callbacks, with bit_var holding the bits.
''' Reg_Selected is the index used by every read, write and timer tick. I2C_Flag records whether the
''' last transfer succeeded, and that gates continuous reading.
''' </summary>
Public Class frm_Registers

    ''' <summary>
    ''' Starts False, so Timer1 only polls after at least one read or write has returned True.
    ''' </summary>
    Dim I2C_Flag As Boolean
    Dim Reg_Selected As Integer

    Private Sub frm_Registers_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The form's Name must hold an integer, since CInt(Me.Name) is also the device number
        ' passed to I2C.
        Call Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
        Timer1.Enabled = True
    End Sub

    Private Sub frm_Registers_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Polling stops only when Other_Window is set. Otherwise Timer1 keeps running while this
        ' form is in the background.
        If Other_Window Then Timer1.Enabled = False
    End Sub

    Private Sub frm_Registers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Import swf
        swf_bits.Movie = Application.StartupPath & "\Restricted\SWF\Bits.swf"

        ' Rows are added only for indexes whose name column Reg(n, 0) is non-empty, so gaps in the
        ' table produce no row.
        lv_Reg.Items.Clear()

        ' Populate the ListView from the register array.
        For n As Integer = 0 To Max_Reg_Val
            If Reg(n, 0) <> "" Then
                Dim li As ListViewItem = lv_Reg.Items.Add(Ext_Add_Conv(n, "IC"))
                li.SubItems.Add(Reg(n, 0))
            End If
        Next

        'Set-up Register
        Call frm_Registers_Setup(1)
        ' Matches the layout just applied, so Read, Write and the timer act on index 1 until a row
        ' is picked.
        Reg_Selected = 1

    End Sub

    Private Sub lv_Reg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_Reg.SelectedIndexChanged
        If lv_Reg.SelectedItems.Count > 0 Then
            lbl_CmdCode.Text = lv_Reg.SelectedItems(0).Text

            ' The row text comes from Ext_Add_Conv. Only the part before the first lowercase "h"
            ' is parsed as hex.
            Dim temp() As String = lv_Reg.SelectedItems(0).Text.Split("h")
            Dim reg_val As Integer

            ' The trailing "&" makes the literal a Long, so a value such as FFFF stays positive
            ' instead of turning negative as a 16-bit literal would.
            reg_val = Val("&H" & temp(0) & "&")

            ' Values above 255 fold into 256 to 511 by keeping the low byte. For example, "2A3h"
            ' gives 675, And 255 gives 163, plus 256 gives index 419.
            If reg_val > 255 Then
                reg_val = (reg_val And 255) + 256
            End If

            Call frm_Registers_Setup(reg_val)

            Reg_Selected = reg_val
        End If
    End Sub

    Private Sub frm_Registers_Setup(ByVal regadd As Integer)
        Dim ImgSrc As String
        Dim y As Integer
        Dim x As Integer

        ' Column 4 of Reg names the description picture. The path is built with backslashes and
        ' then converted to the platform separator on the next line.
        ImgSrc = Application.StartupPath + "\Restricted\Registers\Images\" + Reg(regadd, 4) + ".png"

        pctbx_desc.Image = New Bitmap(ImgSrc.Replace("\", IO.Path.DirectorySeparatorChar))

        lbl_CmdName.Text = Reg(regadd, 0)

        ' Column 1 holds the access type. RO and RW show the read controls and read at once unless
        ' ckbx_DisReadBk is checked. WO hides reading. S hides all data fields and turns the
        ' button into "Send".
        Select Case Reg(regadd, 1)
            Case "RO"
                lbl_CmdType.Text = "Read Only"
                btn_WriteSend.Visible = False
                lbl_lblDataHex.Visible = True
                lbl_lblDataDec.Visible = True
                lbl_lblDataBin.Visible = True
                txbx_DataHex.Visible = True
                txbx_DataDec.Visible = True
                swf_bits.Visible = True
                btn_Read.Visible = True
                ckbx_ContRead.Visible = True
                ckbx_DisReadBk.Visible = True

                If ckbx_DisReadBk.Checked = False Then Call Get_Data(regadd)
            Case "RW"
                lbl_CmdType.Text = "Read / Write"
                btn_WriteSend.Visible = True
                btn_WriteSend.Text = "Write"
                btn_WriteSend.Left = 862
                lbl_lblDataHex.Visible = True
                lbl_lblDataDec.Visible = True
                lbl_lblDataBin.Visible = True
                txbx_DataHex.Visible = True
                txbx_DataDec.Visible = True
                swf_bits.Visible = True
                btn_Read.Visible = True
                ckbx_ContRead.Visible = True
                ckbx_DisReadBk.Visible = True

                If ckbx_DisReadBk.Checked = False Then Call Get_Data(regadd)
            Case "WO"
                lbl_CmdType.Text = "Write Only"
                btn_WriteSend.Visible = True
                btn_WriteSend.Text = "Write"
                btn_WriteSend.Left = 862
                lbl_lblDataHex.Visible = True
                lbl_lblDataDec.Visible = True
                lbl_lblDataBin.Visible = True
                txbx_DataHex.Visible = True
                txbx_DataDec.Visible = True
                swf_bits.Visible = True
                btn_Read.Visible = False
                ckbx_ContRead.Visible = False
                ckbx_DisReadBk.Visible = False

            Case "S"
                lbl_CmdType.Text = "Send"
                btn_WriteSend.Visible = True
                btn_WriteSend.Text = "Send"
                btn_WriteSend.Left = 636
                lbl_lblDataHex.Visible = False
                lbl_lblDataDec.Visible = False
                lbl_lblDataBin.Visible = False
                txbx_DataHex.Visible = False
                txbx_DataDec.Visible = False
                swf_bits.Visible = False
                btn_Read.Visible = False
                ckbx_ContRead.Visible = False
                ckbx_DisReadBk.Visible = False

        End Select

        ' Writable registers put their bit buttons on the top row (y = 0). Others use y = 40.
        If Reg(regadd, 1) = "RW" Or Reg(regadd, 1) = "WO" Then
            y = 0
        Else
            y = 40
        End If

        ' Column 2 is the byte count. With "2", bit 0 sits at x = 270 and bit 15 at x = 0, 18
        ' apart. With "1", bits 0 to 7 run from 126 down to 0 and bits 8 to 15 go to the second
        ' row.
        Select Case Reg(regadd, 2)
            Case "2"
                swf_bits.SetVariable("_root.Byte2._x", 0)
                swf_bits.SetVariable("_root.Byte2._y", 0)
                swf_bits.SetVariable("_root.Byte1._x", 144)
                swf_bits.SetVariable("_root.Byte1._y", 0)

                For x = 0 To 15
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._y", CStr(y))
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._x", CStr(270 - (x * 18)))
                Next

            Case "1"
                swf_bits.SetVariable("_root.Byte2._x", 0)
                swf_bits.SetVariable("_root.Byte2._y", 40)
                swf_bits.SetVariable("_root.Byte1._x", 0)
                swf_bits.SetVariable("_root.Byte1._y", 0)

                For x = 0 To 7
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._y", CStr(y))
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._x", CStr(126 - (x * 18)))
                Next

                For x = 8 To 15
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._y", CStr(40))
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._x", CStr(126 - (x * 18)))
                Next

            Case Else
                swf_bits.SetVariable("_root.Byte2._x", 0)
                swf_bits.SetVariable("_root.Byte2._y", 40)
                swf_bits.SetVariable("_root.Byte1._x", 144)
                swf_bits.SetVariable("_root.Byte1._y", 40)

                For x = 0 To 15
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._y", CStr(40))
                    swf_bits.SetVariable("_root.btn_" & CStr(x) & "._x", CStr(270 - (x * 18)))
                Next
        End Select

    End Sub

    Private Sub Get_Data(ByVal regadd As Integer)
        Dim high_bit, data_read As Integer
        ' Converts the byte count to the top bit index. A count of "1" gives 7 and "2" gives 15.
        high_bit = (8 * Reg(regadd, 2)) - 1

        I2C_Flag = I2C(CInt(Me.Name), regadd, "R", high_bit, 0, data_read)

        ' The hex box is updated only on success. Its TextChanged handler then fills the decimal
        ' box, which in turn redraws the Flash bits.
        If I2C_Flag = True Then txbx_DataHex.Text = Hex(data_read)
    End Sub

    Private Sub txbx_DataHex_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbx_DataHex.TextChanged
        If txbx_DataHex.Text <> "" Then
            Dim Valid As Boolean = Hex_Data_Field_Valid(txbx_DataHex.Text)
            ' Fewer than five digits keeps the value within FFFF (65535), the most the 16 Flash
            ' bits can show. An invalid or longer entry leaves the decimal box unchanged.
            If Valid And txbx_DataHex.Text.Length < 5 Then txbx_DataDec.Text = CInt(("&H" & txbx_DataHex.Text))
        End If
    End Sub

    Private Sub txbx_DataDec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbx_DataDec.TextChanged
        If txbx_DataDec.Text <> "" Then
            ' Values of 65536 or more are ignored. The hex box is rewritten here, and its own
            ' handler writes back the same decimal, so the exchange ends once both agree.
            If Val(txbx_DataDec.Text) < 65536 Then
                txbx_DataHex.Text = Hex(Val(txbx_DataDec.Text))
                Call Dec_2_Bin(Val(txbx_DataDec.Text))
            End If
        End If
    End Sub

    Private Sub Dec_2_Bin(ByRef Data_2_Process As Integer)
        For i As Integer = 0 To 7
            ' 2 ^ i is a Double, converted for And. Example: 5 sets bits 0 and 2 to 1 and every
            ' other bit to 0.
            bit_var(i) = IIf(2 ^ i = ((2 ^ i) And Data_2_Process), 1, 0)
            Dim output As String = "_root.Byte1.bit_" & CStr(i) & ".text"
            swf_bits.SetVariable(output, CStr(bit_var(i)))
        Next

        ' The upper byte goes into the Byte2 clip, whose text fields are numbered 8 to 15 rather
        ' than 0 to 7.
        For i As Integer = 8 To 15
            bit_var(i) = IIf(2 ^ i = ((2 ^ i) And Data_2_Process), 1, 0)
            Dim output As String = "_root.Byte2.bit_" & CStr(i) & ".text"
            swf_bits.SetVariable(output, CStr(bit_var(i)))
        Next
    End Sub

    Private Sub btn_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Read.Click
        Call Get_Data(Reg_Selected)
    End Sub

    Private Sub swf_bits_FSCommand(ByVal sender As Object, ByVal e As AxShockwaveFlashObjects._IShockwaveFlashEvents_FSCommandEvent) Handles swf_bits.FSCommand
        Dim val_2_send As Integer

        ' Each "bitN" command from the movie stores its argument as the new value of bit N. Other
        ' commands change nothing, but the sum below is still rebuilt.
        Select Case e.command
            Case "bit15"
                bit_var(15) = e.args
            Case "bit14"
                bit_var(14) = e.args
            Case "bit13"
                bit_var(13) = e.args
            Case "bit12"
                bit_var(12) = e.args
            Case "bit11"
                bit_var(11) = e.args
            Case "bit10"
                bit_var(10) = e.args
            Case "bit9"
                bit_var(9) = e.args
            Case "bit8"
                bit_var(8) = e.args
            Case "bit7"
                bit_var(7) = e.args
            Case "bit6"
                bit_var(6) = e.args
            Case "bit5"
                bit_var(5) = e.args
            Case "bit4"
                bit_var(4) = e.args
            Case "bit3"
                bit_var(3) = e.args
            Case "bit2"
                bit_var(2) = e.args
            Case "bit1"
                bit_var(1) = e.args
            Case "bit0"
                bit_var(0) = e.args
        End Select

        ' Rebuilds the whole value from all 16 stored bits. For example, bits 0 and 3 set give 1 +
        ' 8 = 9.
        For i As Integer = 0 To 15
            val_2_send = val_2_send + (bit_var(i) * (2 ^ i))
        Next

        ' Writing the decimal box fires its TextChanged handler, which updates the hex box and
        ' redraws the bits.
        txbx_DataDec.Text = val_2_send
    End Sub

    ''' <summary>
    ''' Accepts upper- or lowercase hex digits and stops at the first other character. An empty
    ''' string returns True because the loop never runs.
    ''' </summary>
    Public Function Hex_Data_Field_Valid(ByRef field_val As String) As Boolean
        Dim valid_table(22) As String
        valid_table(0) = "0"
        valid_table(1) = "1"
        valid_table(2) = "2"
        valid_table(3) = "3"
        valid_table(4) = "4"
        valid_table(5) = "5"
        valid_table(6) = "6"
        valid_table(7) = "7"
        valid_table(8) = "8"
        valid_table(9) = "9"
        valid_table(10) = "A"
        valid_table(11) = "B"
        valid_table(12) = "C"
        valid_table(13) = "D"
        valid_table(14) = "E"
        valid_table(15) = "F"
        valid_table(16) = "a"
        valid_table(17) = "b"
        valid_table(18) = "c"
        valid_table(19) = "d"
        valid_table(20) = "e"
        valid_table(21) = "f"
        Dim val_flag As Boolean = True
        Dim val_check As Boolean

        For n As Integer = 0 To field_val.Length - 1
            val_check = False
            For q As Integer = 0 To 21
                If field_val.Substring(n, 1) = valid_table(q) Then
                    val_check = True
                End If
            Next
            If Not val_check Then
                val_flag = False
                Exit For
            End If
        Next

        Return val_flag

    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        frm_Win_Navi.Del_Win(Me.Text)
        ' When another child is active in frm_Main, this form is selected first and then closed.
        If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
        Me.Close()
    End Sub

    'Continuous Read Timer
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Continuous reading needs the checkbox and a successful last transfer. One failed read
        ' sets I2C_Flag to False and stops polling until a manual Read or a write succeeds.
        If ckbx_ContRead.Checked And I2C_Flag = True Then
            Call Get_Data(Reg_Selected)
        End If
    End Sub

    Private Sub btn_WriteSend_Click(sender As System.Object, e As System.EventArgs) Handles btn_WriteSend.Click
        Dim high_bit As Integer
        Dim Data_2_Send As Integer

        high_bit = (8 * Reg(Reg_Selected, 2)) - 1
        ' Val turns an empty or non-numeric decimal box into 0, so that value is sent.
        Data_2_Send = Val(txbx_DataDec.Text)

        ' RO registers never reach here because their button is hidden. Any type other than RW or
        ' WO is sent as an "S" transfer.
        If Reg(Reg_Selected, 1) = "RW" Or Reg(Reg_Selected, 1) = "WO" Then
            I2C_Flag = I2C(CInt(Me.Name), Reg_Selected, "W", high_bit, 0, Data_2_Send)
        Else
            I2C_Flag = I2C(CInt(Me.Name), Reg_Selected, "S", high_bit, 0, Data_2_Send)
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Call Open_Window("EEPROM", Global_ID)
    End Sub

    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Giving the scrolling panel focus lets the mouse wheel scroll the description image.
        Panel1.Focus()
    End Sub

    Private Sub pctbx_desc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctbx_desc.Click
        ' Like Panel1_Click, this gives the picture focus so that mouse input goes to the
        ' scrolling area.
        pctbx_desc.Focus()
    End Sub
End Class
