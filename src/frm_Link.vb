Public Class frm_Link
    Private Sub btn_Scan_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Scan.MouseEnter
        ' The tooltip text is rebuilt on every hover, so it always shows the current Dev_Type.
        ToolTip1.SetToolTip(btn_Scan, "Scan for " & Dev_Type)
    End Sub

    Private Sub btn_FileIO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_FileIO.MouseEnter
        ToolTip1.SetToolTip(btn_FileIO, "Open Toolbar for Save and Load options")
    End Sub

    Private Sub btn_Dashboard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Dashboard.MouseEnter
        ToolTip1.SetToolTip(btn_Dashboard, "Open Dashboard for Monitor and Control")
    End Sub

    Private Sub btn_EEPROM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_EEPROM.MouseEnter 'eeprom
        ToolTip1.SetToolTip(btn_EEPROM, "Program Register contents and Board Settings  into EEPROM")
    End Sub
    Private Sub btn_BEEPROM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_BEEPROM.MouseEnter 'eeprom
        ToolTip1.SetToolTip(btn_BEEPROM, "Program  into EEPROM")
    End Sub
    Private Sub frm_Link_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The height is fixed before frm_Link_Setup runs, which then positions the controls inside
        ' it.
        Me.Height = 95
        ' The movie path is relative to Application.StartupPath, so Link.swf must be in
        ' Restricted\SWF below the executable's folder.
        Me.swf_Link.Movie = Application.StartupPath & "\Restricted\SWF\Link.swf"
        frm_Link_Setup()
    End Sub
    Private Sub btn_FileIO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_FileIO.Click
        frm_Tools.Select()
        ' The dashboard timer stays off while the tools window is selected and is turned back on
        ' only by btn_Dashboard_Click.
        frm_DashBoard.Timer1.Enabled = False
        ' The two buttons swap between y=58 and y=100, so the button for the active window sits at
        ' 100.
        btn_FileIO.Location = New System.Drawing.Point(42, 100)
        btn_Dashboard.Location = New System.Drawing.Point(42, 58)
    End Sub
    Private Sub btn_Dashboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Dashboard.Click
        frm_DashBoard.Select()
        btn_FileIO.Location = New System.Drawing.Point(42, 58)
        btn_Dashboard.Location = New System.Drawing.Point(42, 100)
        frm_DashBoard.Timer1.Enabled = True
    End Sub
    Public Sub frm_Link_Setup()
        Dim x As Integer

        ' There are three layouts: no adapter or no device (frame 0), a single device shown as a
        ' label, or several devices listed in the combo.
        If No_of_Aardvark > 0 And Num_Dev > 0 Then
            If Num_Dev = 1 Then '  single device
                swf_Link.GotoFrame(2)
                lbl_SimMd.Top = 224
                lbl_SingleDevAdd.Top = 24
                cmb_MultiDev.Top = 112

                ' Str puts a leading space before a non-negative number, so Device_Address(0, 3)=5
                ' and Device_Address(0, 2)=72 give ".. 5 -48 h".
                lbl_SingleDevAdd.Text = ".." & Str(Device_Address(0, 3)) & " -" & Hex(Device_Address(0, 2)) & " h"
            Else
                swf_Link.GotoFrame(2)
                lbl_SimMd.Top = 220
                lbl_SingleDevAdd.Top = 155
                cmb_MultiDev.Top = 19
                ' The combo is cleared first so that a rescan replaces the list instead of adding
                ' to it; inserting at x keeps item x matched to row x of Device_Address.
                cmb_MultiDev.Items.Clear()
                For x = 0 To Num_Dev - 1
                    cmb_MultiDev.Items.Insert(x, ".." & Str(Device_Address(x, 3)) & " -" & Hex(Device_Address(x, 2)) & " h")
                Next
                ' This branch only runs when Num_Dev is at least 2, so Items(0) exists.
                cmb_MultiDev.Text = cmb_MultiDev.Items(0)
            End If
        Else
            swf_Link.GotoFrame(0)
            lbl_SimMd.Top = 27
            lbl_SingleDevAdd.Top = 155
            cmb_MultiDev.Top = 112
        End If
        ' The ID is reset after every layout, matching the first entry shown.
        Global_ID = 0
        ' The adapter count is shown only when there is more than one adapter; otherwise the label
        ' holds a single space.
        lbl_NumArdvk.Text = IIf(No_of_Aardvark > 1, Str(No_of_Aardvark), " ")

    End Sub

    Private Sub btn_Scan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Scan.Click
        ' The load flag for Selected_ID is cleared before the scan window opens, and the layout is
        ' then rebuilt from the device counts.
        Load_Board_47(Selected_ID) = False
        frm_Devices.Show() ' Scan Board

        frm_Link_Setup()
    End Sub
    Private Sub cmb_MultiDev_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_MultiDev.SelectedIndexChanged
        ' The combo index is used directly as the device ID, because items were inserted in
        ' Device_Address row order.
        Global_ID = cmb_MultiDev.SelectedIndex 'sets userselected ID
    End Sub
    Private Sub cmb_MultiDev_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_MultiDev.SelectionChangeCommitted
        ' Only the user's choice opens the device's Setup window: the setup's own selection does not.
        Open_Window("Setup", cmb_MultiDev.SelectedIndex)
    End Sub

    Private Sub btn_EEPROM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_EEPROM.Click
        ' The update is sent between an unlock and a lock, with a 50 delay before locking, and the
        ' board settings are saved after that.
        Set_Val("Unlock EEPROM", Selected_ID) ' unlock
        Set_Val("Update EEPROM", Selected_ID) ' write update eeprom
        Delay(50)
        Set_Val("Lock EEPROM", Selected_ID) 'lock
        Save_Board_EEPROM(Global_ID)
        btn_EEPROM.BackgroundImage = frm_Main.imlst_EEPROM.Images(1)
    End Sub

    Private Sub btn_Spy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Spy.Click
        frm_Spy.Show()
    End Sub

    Private Sub btn_Unlock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Unlock.Click
        ' The button toggles the state: a device reported as unlocked is locked, and any other
        ' device is unlocked. Unlock_Test then refreshes the state that the image is chosen from
        ' (1 for unlocked, 0 for locked).
        If Unlock(Global_ID) = True Then
            Set_Val("Lock", Global_ID)
            Unlock_Test(Global_ID)
        Else
            Set_Val("Unlock", Global_ID)
            Unlock_Test(Global_ID)
        End If
        btn_Unlock.BackgroundImage = frm_Main.imlst_Unlock.Images(IIf(Unlock(Global_ID) = True, 1, 0))
    End Sub

    Private Sub btn_BEEPROM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_BEEPROM.Click
        ' Unlike btn_EEPROM, this saves only the board settings and sends no unlock, update or
        ' lock commands.
        Save_Board_EEPROM(Global_ID)
        btn_BEEPROM.BackgroundImage = frm_Main.imlst_EEPROM.Images(3)

    End Sub

End Class
