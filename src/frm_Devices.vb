''' <summary>
''' The device scan. Lists each adapter that Find_Devices filled in Device_Address_Temp with a
''' tick box; OK registers the ticked ones through Add_Devices. With no adapter found it goes
''' straight on to Add_Devices, which takes the simulation path.
''' </summary>
Public Class frm_Devices

    Private Sub frm_Devices_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim row As Integer, col As Integer, addresses As String
        Application.DoEvents()
        ' Sim-Mode.47r is an ADP1047 register file, so that is the type unless the scan finds
        ' another.
        Dev_Type = "ADP1047"
        Find_Devices()
        Load_Reg_Map()
        lv_Devices.Items.Clear()
        For row = 0 To 7
            If Device_Address_Temp(row, 0) <> 0 Then
                addresses = ""
                For col = 2 To 9
                    If Device_Address_Temp(row, col) <> 0 Then addresses &= Hex(Device_Address_Temp(row, col)) & "h "
                Next
                Dim item As ListViewItem = lv_Devices.Items.Add(Device_Address_Temp(row, 1).ToString)
                item.SubItems.Add(addresses)
                item.Tag = row
                item.Checked = True
            End If
        Next
        lbl_Info.Text = lv_Devices.Items.Count & " Aardvark adapter(s) with " & Dev_Type & " devices found"
        If lv_Devices.Items.Count = 0 Then btn_OK_Click(btn_OK, EventArgs.Empty)
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        For Each item As ListViewItem In lv_Devices.Items
            If item.Checked Then Device_Address_Temp(item.Tag, 10) = -1
        Next
        Me.Close()
        Add_Devices()
    End Sub

End Class
