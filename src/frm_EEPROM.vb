''' <summary>
''' Edits one 512-byte page of device memory as text. Choosing a page (including the first selection
''' at load) or pressing Reload requests the page with EEPROM, using page index + 180. Display_Data
''' then copies the bytes from EEPROM_GUI_Val (column page index + 2, keyed by the form's Name) into
''' the list and the text box. Typing writes character codes back into that buffer, and Apply sends
''' the buffer wrapped in an unlock/lock pair. The Displaying flag stops display refreshes from
''' rewriting the buffer.
''' </summary>
Public Class frm_EEPROM

    ''' <summary>True while Display_Data shows the stored page in the text box.</summary>
    Dim Displaying As Boolean

    Private Sub txbx_Input_TextChanged(sender As System.Object, e As System.EventArgs) Handles txbx_Input.TextChanged
        ' The box cuts the stored page off at its first zero byte, so only the user's text is stored
        ' back; emptied text stores an empty page.
        lbl_char.Text = Str(512 - txbx_Input.TextLength) & " Characters left"
        If Not Displaying Then

            Dim local_string = txbx_Input.Text
            Dim i_ascii As Integer
            Dim dummy_lv As ListViewItem
            lv_dec.Items.Clear()
            ' Positions past the text are zero-filled, so "AB" stores 65, 66 and then 510 zeros,
            ' overwriting any older, longer content.
            For i As Integer = 1 To 512
                If i > (txbx_Input.TextLength) Then
                    i_ascii = 0
                Else
                    i_ascii = Asc(Mid(local_string, i, 1))
                End If
                ' Page index 0 maps to buffer column 2; Reset and Display_Data use the same
                ' mapping.
                EEPROM_GUI_Val(i - 1, cmb_Page.SelectedIndex + 2, Me.Name) = i_ascii
                dummy_lv = lv_dec.Items.Add(i - 1)
                dummy_lv.SubItems.Add(i_ascii)
            Next
        End If

    End Sub

    Private Sub frm_EEPROM_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = Me.Name
    End Sub

    Private Sub frm_EEPROM_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, which loads and shows page 0.
        cmb_Page.SelectedIndex = 0
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        frm_Win_Navi.Del_Win(Me.Text)
        If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
        Me.Close()
    End Sub

    Private Sub btn_Reset_Click(sender As System.Object, e As System.EventArgs) Handles btn_Reset.Click
        lv_dec.Items.Clear()
        txbx_Input.Text = ""
        lbl_char.Text = "512 Characters left"
        Dim dummy_lv As ListViewItem
        For i As Integer = 1 To 512
            EEPROM_GUI_Val(i - 1, cmb_Page.SelectedIndex + 2, Me.Name) = 0
            dummy_lv = lv_dec.Items.Add(i - 1)
            dummy_lv.SubItems.Add(0)
        Next
    End Sub

    Private Sub Get_Data()
        ' The device page number is the combo index plus 180, unlike the buffer column.
        EEPROM(Me.Name, cmb_Page.SelectedIndex + 180, "R", 511, 0)
    End Sub

    Private Sub Display_Data()
        lv_dec.Items.Clear()
        Dim i_ascii As Integer
        Dim dummy_lv As ListViewItem
        Dim my_string As String = ""
        For i As Integer = 1 To 512
            i_ascii = EEPROM_GUI_Val(i - 1, cmb_Page.SelectedIndex + 2, Me.Name)
            ' Zero bytes become Chr(0) characters here too.
            my_string = my_string & Chr(i_ascii)
            dummy_lv = lv_dec.Items.Add(i - 1)
            dummy_lv.SubItems.Add(i_ascii)
        Next
        ' This raises TextChanged, which leaves EEPROM_GUI_Val and the list as they are.
        Displaying = True
        txbx_Input.Text = my_string
        Displaying = False
    End Sub


    Private Sub btn_Reload_Click(sender As System.Object, e As System.EventArgs) Handles btn_Reload.Click
        Get_Data()
        Display_Data()
    End Sub

    Private Sub cmb_Page_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_Page.SelectedIndexChanged
        Get_Data()
        Display_Data()
    End Sub

    Private Sub btn_Apply_Click(sender As System.Object, e As System.EventArgs) Handles btn_Apply.Click
        Set_Val("Unlock EEPROM", Me.Name)
        ' The "Re" request is sent before "W", and both go out while the memory is unlocked.
        EEPROM(Me.Name, cmb_Page.SelectedIndex + 180, "Re", 511, 0)
        EEPROM(Me.Name, cmb_Page.SelectedIndex + 180, "W", 511, 0)
        ' Rereading after the write shows what the page holds now, not what was typed.
        Get_Data()
        Display_Data()
        Set_Val("Lock EEPROM", Me.Name)
    End Sub

End Class
