' Edits the fault-handling settings of one unit: for each fault group a delay, a response and a
' retry count, plus VDDOV options and eight disable flags. Form_Setup pulls each group with
' Get_Val into shared arrays keyed by the form's Name and copies them into the controls.
' Apply_Changes copies the controls back into those arrays and pushes each group with Set_Val, in
' the same order. Changing a delay box rebuilds the response list that quotes it, and two delays
' also rewrite the Fast OVP, OLP or Fast OCP options. Edit handlers set Variable_Change and swap
' the Apply button image, and Close checks that flag before leaving.
Option Explicit On


Public Class frm_Flags
    ''' <summary>
    ''' True once a wired control changes after setup or apply; Form_Setup and a fully successful
    ''' Apply_Changes clear it. Setting combo indexes during Form_Setup fires the same handlers that
    ''' set it, so setup has to clear it as its last step.
    ''' </summary>
    Dim Variable_Change As Boolean
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        If Variable_Change = False Then
            ' Removes this window's entry, looked up by its title, before the form closes.
            frm_Win_Navi.Del_Win(Me.Text)
            If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
            Me.Close()
        Else
            ' Unapplied edits lead to a three-way choice; Cancel returns without closing and
            ' leaves both the edits and the flag as they are.
            Select Case MessageBox.Show("The settings you have changed have not been applied to the GUI, Apply Settings now?", "Warning", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    ' Apply_Changes stops early on a failed write and leaves Variable_Change set:
                    ' the window then stays open with its edits.
                    Apply_Changes()
                    If Variable_Change Then Exit Sub
                    frm_Win_Navi.Del_Win(Me.Text)
                    If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
                    Me.Close()
                ' No closes without writing, so the edits in the controls are lost and the stored
                ' arrays keep what was last loaded or applied.
                Case DialogResult.No
                    frm_Win_Navi.Del_Win(Me.Text)
                    If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
                    Me.Close()
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills the six delay boxes with the same eight labels from PMBUS_F_Delay, so an index from 0
    ''' to 7 means the same delay in each of them. Items are cleared first, so the repeated calls
    ''' from Form_Setup on each activation do not duplicate entries, though the current selection is
    ''' dropped.
    ''' </summary>
    Public Sub Delay_Cmb_Set()
        Dim strarr(7) As String
        For i = 0 To 7
            strarr(i) = PMBUS_F_Delay(i)
        Next

        cmb_F10.Items.Clear()
        cmb_F10.Items.AddRange(strarr)
        cmb_F20.Items.Clear()
        cmb_F20.Items.AddRange(strarr)
        cmb_F30.Items.Clear()
        cmb_F30.Items.AddRange(strarr)
        cmb_F40.Items.Clear()
        cmb_F40.Items.AddRange(strarr)
        cmb_F50.Items.Clear()
        cmb_F50.Items.AddRange(strarr)
        cmb_F60.Items.Clear()
        cmb_F60.Items.AddRange(strarr)
    End Sub

    ''' <summary>
    ''' Rebuilds the response list for one fault group so that entry 1 quotes that group's current
    ''' delay: 1 VOUTOV, 2 VOUTUV, 3 OT, 4 VINOV, 5 VINUV, 6 IINOC, matching the array each case
    ''' reads. The new selection comes from the stored field 1 and not from the box, so a response
    ''' picked but not applied is replaced by the last loaded or applied value. An id outside 1 to 6
    ''' changes nothing.
    ''' </summary>
    Public Sub Response_Cmb_Set(ByVal id As Integer)
        ' Entries 0, 2 and 3 are fixed. Only entry 1 depends on the delay, which is why the whole
        ' list is rebuilt on each delay change.
        Dim strarr(3) As String
        strarr(0) = "Do Nothing"
        strarr(2) = "Shutdown immediately and then retry"
        strarr(3) = "Disable Output"
        Select Case id
            Case 1
                ' Delay index n gives 10·2^n ms: index 0 gives 10 ms, index 3 gives 80 ms and
                ' index 7 gives 1280 ms.
                strarr(1) = "Shutdown after " & (2 ^ cmb_F10.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F11.Items.Clear()
                cmb_F11.Items.AddRange(strarr)
                ' The list was just cleared, so this assignment changes the selection and raises
                ' cmb_F11's handler, which marks the form as changed.
                cmb_F11.SelectedIndex = VOUTOV_F(1, Me.Name)
            Case 2
                strarr(1) = "Shutdown after " & (2 ^ cmb_F20.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F21.Items.Clear()
                cmb_F21.Items.AddRange(strarr)
                ' For groups 2 and 3 this assignment also runs the linked handlers that keep the
                ' VOUTUV and OT responses equal.
                cmb_F21.SelectedIndex = VOUTUV_F(1, Me.Name)
            Case 3
                strarr(1) = "Shutdown after " & (2 ^ cmb_F30.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F31.Items.Clear()
                cmb_F31.Items.AddRange(strarr)
                cmb_F31.SelectedIndex = OT_F(1, Me.Name)
            Case 4
                strarr(1) = "Shutdown after " & (2 ^ cmb_F40.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F41.Items.Clear()
                cmb_F41.Items.AddRange(strarr)
                cmb_F41.SelectedIndex = VINOV_F(1, Me.Name)
            Case 5
                strarr(1) = "Shutdown after " & (2 ^ cmb_F50.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F51.Items.Clear()
                cmb_F51.Items.AddRange(strarr)
                cmb_F51.SelectedIndex = VINUV_F(1, Me.Name)
            Case 6
                strarr(1) = "Shutdown after " & (2 ^ cmb_F60.SelectedIndex) * 10 & " ms debounce and then retry"
                cmb_F61.Items.Clear()
                cmb_F61.Items.AddRange(strarr)
                cmb_F61.SelectedIndex = IINOC_F(1, Me.Name)
        End Select
    End Sub

    ''' <summary>
    ''' Builds one eight-entry retry list shared by the six retry boxes: index 0 means no retries, 1
    ''' to 6 mean that many, and 7 means retry forever.
    ''' </summary>
    Public Sub Retry_Cmb_Set()
        Dim strarr(7) As String
        strarr(0) = "No Retries"
        strarr(1) = "Retry 1 time"
        For i = 2 To 6
            ' Str puts a leading space before a positive number, so i = 3 gives "Retry 3 times"
            ' with no explicit space.
            strarr(i) = "Retry" & Str(i) & " times"
        Next
        strarr(7) = "Retry Forever"

        cmb_F12.Items.Clear()
        cmb_F12.Items.AddRange(strarr)
        cmb_F22.Items.Clear()
        cmb_F22.Items.AddRange(strarr)
        cmb_F32.Items.Clear()
        cmb_F32.Items.AddRange(strarr)
        cmb_F42.Items.Clear()
        cmb_F42.Items.AddRange(strarr)
        cmb_F52.Items.Clear()
        cmb_F52.Items.AddRange(strarr)
        cmb_F62.Items.Clear()
        cmb_F62.Items.AddRange(strarr)
    End Sub

    ''' <summary>
    ''' Runs on each activation and not only the first. It refreshes the labels for this window and
    ''' makes this form's Name the shared Selected_ID. It then reloads the controls through
    ''' Form_Setup, so switching away and back can replace unapplied edits with the stored values.
    ''' </summary>
    Private Sub frm_Flags_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = Me.Name
        Form_Setup()
    End Sub

    Private Sub frm_Flags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form_Setup()
    End Sub

    ''' <summary>
    ''' Reads the groups in a fixed order. A False from Get_Val stops the method, so later groups
    ''' keep whatever the controls held, and the flag and Apply image stay as the fired handlers
    ''' left them. The response boxes of the first six groups are not set here. Setting each delay
    ''' box raises its handler, which calls Response_Cmb_Set to rebuild that list and select from
    ''' the freshly read field 1.
    ''' </summary>
    Public Sub Form_Setup()
        Dim validity As Boolean = True
        Delay_Cmb_Set()
        Retry_Cmb_Set()

        validity = Get_Val("VOUTOV Flag", Me.Name)
        If validity = False Then Exit Sub
        ' This has to follow the Get_Val above. The assignment triggers Response_Cmb_Set(1), which
        ' reads VOUTOV_F(1), and it also rewrites the Fast OVP and OLP option text from this
        ' delay.
        cmb_F10.SelectedIndex = VOUTOV_F(0, Me.Name)
        cmb_F12.SelectedIndex = VOUTOV_F(2, Me.Name)

        validity = Get_Val("VOUTUV Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F20.SelectedIndex = VOUTUV_F(0, Me.Name)
        cmb_F22.SelectedIndex = VOUTUV_F(2, Me.Name)

        validity = Get_Val("OT Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F30.SelectedIndex = OT_F(0, Me.Name)
        cmb_F32.SelectedIndex = OT_F(2, Me.Name)

        validity = Get_Val("VINOV Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F40.SelectedIndex = VINOV_F(0, Me.Name)
        cmb_F42.SelectedIndex = VINOV_F(2, Me.Name)

        validity = Get_Val("VINUV Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F50.SelectedIndex = VINUV_F(0, Me.Name)
        cmb_F52.SelectedIndex = VINUV_F(2, Me.Name)

        validity = Get_Val("IINOC Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F60.SelectedIndex = IINOC_F(0, Me.Name)
        cmb_F62.SelectedIndex = IINOC_F(2, Me.Name)

        validity = Get_Val("FOCP Flag", Me.Name)
        If validity = False Then Exit Sub
        ' FOCP and FOVP have no delay box of their own; the text of their field-1 boxes is
        ' rewritten from the IINOC and VOUTOV delays.
        cmb_F70.SelectedIndex = FOCP_F(0, Me.Name)
        cmb_F71.SelectedIndex = FOCP_F(1, Me.Name)
        cmb_F72.SelectedIndex = FOCP_F(2, Me.Name)

        validity = Get_Val("FOVP Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F80.SelectedIndex = FOVP_F(0, Me.Name)
        cmb_F81.SelectedIndex = FOVP_F(1, Me.Name)
        cmb_F82.SelectedIndex = FOVP_F(2, Me.Name)

        validity = Get_Val("OLP Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F90.SelectedIndex = 0
        cmb_F91.SelectedIndex = OLP_F(1, Me.Name)
        cmb_F92.SelectedIndex = OLP_F(2, Me.Name)

        validity = Get_Val("OT FAULT Response", Me.Name)
        If validity = False Then Exit Sub

        validity = Get_Val("OT FAULT Retry", Me.Name)
        If validity = False Then Exit Sub

        validity = Get_Val("OT FAULT Delay", Me.Name)
        If validity = False Then Exit Sub
        ' All three OT groups are read before any of their boxes is set, so a failure in any one
        ' of them leaves all three boxes unchanged.
        cmb_F110.SelectedIndex = OT_DELAY(Me.Name)
        cmb_F101.SelectedIndex = OT_RES(Me.Name)
        cmb_F102.SelectedIndex = OT_RETRY(Me.Name)

        validity = Get_Val("VDDOV Flag", Me.Name)
        If validity = False Then Exit Sub
        cmb_F100.SelectedIndex = VDDOV_F(0, Me.Name)
        ' A stored 1 checks the box and any other value clears it. Setting ckbx_F101 also runs its
        ' handler, which shows or hides options 2 and 3.
        ckbx_F101.Checked = IIf(VDDOV_F(1, Me.Name) = 1, True, False)
        ckbx_F102.Checked = IIf(VDDOV_F(2, Me.Name) = 1, True, False)
        ckbx_F103.Checked = IIf(VDDOV_F(3, Me.Name) = 1, True, False)

        validity = Get_Val("Disable F", Me.Name)
        If validity = False Then Exit Sub
        ckbx_F1.Checked = Disable_F(0, Me.Name)
        ckbx_F2.Checked = Disable_F(1, Me.Name)
        ckbx_F3.Checked = Disable_F(2, Me.Name)
        ckbx_F4.Checked = Disable_F(3, Me.Name)
        ckbx_F5.Checked = Disable_F(4, Me.Name)
        ckbx_F6.Checked = Disable_F(5, Me.Name)
        ckbx_F7.Checked = Disable_F(6, Me.Name)
        ckbx_F8.Checked = Disable_F(7, Me.Name)

        ' Reached only when every group has loaded. Image 1 is the no-pending-changes look, and
        ' clearing the flag here undoes the True set by the handlers that the assignments above
        ' fired.
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(1)
        Variable_Change = False
    End Sub

    ''' <summary>
    ''' The VOUTUV and OT responses are kept equal whenever both are nonzero: picking entry 2 here
    ''' while the OT box holds 1 moves the OT box to 2. If either box is at entry 0, the two stay
    ''' independent. The handler this triggers on the other box sets this box to the index it
    ''' already has, which raises no further event, so the pair does not loop.
    ''' </summary>
    Private Sub cmb_F21_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_F21.SelectedIndexChanged
        If cmb_F21.SelectedIndex > 0 And cmb_F31.SelectedIndex > 0 Then
            cmb_F31.SelectedIndex = cmb_F21.SelectedIndex
        End If
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    ''' <summary>
    ''' Same rule as the VOUTUV handler above, driven from the OT side.
    ''' </summary>
    Private Sub cmb_F31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_F31.SelectedIndexChanged
        If cmb_F21.SelectedIndex > 0 And cmb_F31.SelectedIndex > 0 Then
            cmb_F21.SelectedIndex = cmb_F31.SelectedIndex
        End If
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub btn_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        Apply_Changes()
    End Sub
    ''' <summary>
    ''' Each Set_Val pushes one group from the arrays for this Name. Groups written before a failing
    ''' Set_Val stay written, and the failing group's arrays already hold the control values. Only a
    ''' full pass resets the Apply image and clears Variable_Change.
    ''' </summary>
    Public Sub Apply_Changes()
        Dim validity As Boolean = True
        VOUTOV_F(0, Me.Name) = cmb_F10.SelectedIndex
        VOUTOV_F(1, Me.Name) = cmb_F11.SelectedIndex
        VOUTOV_F(2, Me.Name) = cmb_F12.SelectedIndex
        validity = Set_Val("VOUTOV Flag", Me.Name)
        If validity = False Then Exit Sub

        VOUTUV_F(0, Me.Name) = cmb_F20.SelectedIndex
        VOUTUV_F(1, Me.Name) = cmb_F21.SelectedIndex
        VOUTUV_F(2, Me.Name) = cmb_F22.SelectedIndex
        validity = Set_Val("VOUTUV Flag", Me.Name)
        If validity = False Then Exit Sub

        OT_F(0, Me.Name) = cmb_F30.SelectedIndex
        OT_F(1, Me.Name) = cmb_F31.SelectedIndex
        OT_F(2, Me.Name) = cmb_F32.SelectedIndex
        validity = Set_Val("OT Flag", Me.Name)
        If validity = False Then Exit Sub

        VINOV_F(0, Me.Name) = cmb_F40.SelectedIndex
        VINOV_F(1, Me.Name) = cmb_F41.SelectedIndex
        VINOV_F(2, Me.Name) = cmb_F42.SelectedIndex
        validity = Set_Val("VINOV Flag", Me.Name)
        If validity = False Then Exit Sub

        VINUV_F(0, Me.Name) = cmb_F50.SelectedIndex
        VINUV_F(1, Me.Name) = cmb_F51.SelectedIndex
        VINUV_F(2, Me.Name) = cmb_F52.SelectedIndex
        validity = Set_Val("VINUV Flag", Me.Name)
        If validity = False Then Exit Sub

        IINOC_F(0, Me.Name) = cmb_F60.SelectedIndex
        IINOC_F(1, Me.Name) = cmb_F61.SelectedIndex
        IINOC_F(2, Me.Name) = cmb_F62.SelectedIndex
        validity = Set_Val("IINOC Flag", Me.Name)
        If validity = False Then Exit Sub

        FOCP_F(0, Me.Name) = cmb_F70.SelectedIndex
        FOCP_F(1, Me.Name) = cmb_F71.SelectedIndex
        FOCP_F(2, Me.Name) = cmb_F72.SelectedIndex
        validity = Set_Val("FOCP Flag", Me.Name)
        If validity = False Then Exit Sub

        FOVP_F(0, Me.Name) = cmb_F80.SelectedIndex
        FOVP_F(1, Me.Name) = cmb_F81.SelectedIndex
        FOVP_F(2, Me.Name) = cmb_F82.SelectedIndex
        validity = Set_Val("FOVP Flag", Me.Name)
        If validity = False Then Exit Sub

        OLP_F(1, Me.Name) = cmb_F91.SelectedIndex
        OLP_F(2, Me.Name) = cmb_F92.SelectedIndex
        validity = Set_Val("OLP Flag", Me.Name)
        If validity = False Then Exit Sub

        VDDOV_F(0, Me.Name) = cmb_F100.SelectedIndex
        ' Checkboxes become 1 or 0, the values Form_Setup reads back. F102 and F103 are saved with
        ' their checked state even while ckbx_F101 keeps them hidden.
        VDDOV_F(1, Me.Name) = IIf(ckbx_F101.Checked = True, 1, 0)
        VDDOV_F(2, Me.Name) = IIf(ckbx_F102.Checked = True, 1, 0)
        VDDOV_F(3, Me.Name) = IIf(ckbx_F103.Checked = True, 1, 0)
        validity = Set_Val("VDDOV Flag", Me.Name)
        If validity = False Then Exit Sub

        Disable_F(0, Me.Name) = ckbx_F1.Checked
        Disable_F(1, Me.Name) = ckbx_F2.Checked
        Disable_F(2, Me.Name) = ckbx_F3.Checked
        Disable_F(3, Me.Name) = ckbx_F4.Checked
        Disable_F(4, Me.Name) = ckbx_F5.Checked
        Disable_F(5, Me.Name) = ckbx_F6.Checked
        Disable_F(6, Me.Name) = ckbx_F7.Checked
        Disable_F(7, Me.Name) = ckbx_F8.Checked
        validity = Set_Val("Disable F", Me.Name)
        If validity = False Then Exit Sub

        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(1)
        Variable_Change = False
    End Sub

    Private Sub cmb_F10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F10.MouseEnter
        ToolTip1.SetToolTip(cmb_F10, "This delay affects VOUT OV, FAST OVP and OLP Fault")
    End Sub

    Private Sub cmb_F60_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F60.MouseEnter
        ToolTip1.SetToolTip(cmb_F60, "This delay affects IIN OC and Fast OCP")
    End Sub

    Private Sub pctbx_OLP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctbx_OLP.MouseEnter
        ToolTip1.SetToolTip(pctbx_OLP, "The time in the OLP response setting has changed, because you changed the delay time for VOUT OV")
    End Sub
    Private Sub pctbx_FastOVP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctbx_FastOVP.MouseEnter
        ToolTip1.SetToolTip(pctbx_FastOVP, "The time in the Fast OVP response setting has changed, because you changed the delay time for VOUT OV")
    End Sub
    Private Sub pctbx_FastOCP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctbx_FastOCP.MouseEnter
        ToolTip1.SetToolTip(pctbx_FastOCP, "The time in the Fast OCP response setting has changed, because you changed the delay time for IIN OC")
    End Sub

    ''' <summary>
    ''' Besides rebuilding the VOUTOV response list, this copies the new delay label into entry 1 of
    ''' the Fast OVP and OLP boxes. Removing entry 1 while it is selected clears the selection, so
    ''' in that case the entry is selected again and the warning picture is shown. The new entry
    ''' reads "Shut-down and soft-start after " followed by the label of the selected delay.
    ''' </summary>
    Private Sub cmb_F10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F10.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(1)
        If cmb_F81.SelectedIndex = 1 Then
            pctbx_FastOVP.Visible = True
            cmb_F81.Items.RemoveAt(1)
            cmb_F81.Items.Insert(1, "Shut-down and soft-start after " & cmb_F10.SelectedItem)
            cmb_F81.SelectedIndex = 1
        Else
            cmb_F81.Items.RemoveAt(1)
            cmb_F81.Items.Insert(1, "Shut-down and soft-start after " & cmb_F10.SelectedItem)
        End If
        If cmb_F91.SelectedIndex = 1 Then
            pctbx_OLP.Visible = True
            cmb_F91.Items.RemoveAt(1)
            cmb_F91.Items.Insert(1, "Shut-down and soft-start after " & cmb_F10.SelectedItem)
            cmb_F91.SelectedIndex = 1
        Else
            cmb_F91.Items.RemoveAt(1)
            cmb_F91.Items.Insert(1, "Shut-down and soft-start after " & cmb_F10.SelectedItem)
        End If
    End Sub

    Private Sub cmb_F20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F20.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(2)
    End Sub
    Private Sub cmb_F30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F30.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(3)
    End Sub
    Private Sub cmb_F40_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F40.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(4)
    End Sub
    Private Sub cmb_F50_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F50.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(5)
    End Sub
    ''' <summary>
    ''' Rewrites entries 1 to 4 of the Fast OCP box, the allow 1, 2, 4 and 8 times options, so that
    ''' they quote the new IINOC delay. When one of those entries is selected, its index is kept in
    ''' tint_index, because each RemoveAt and Insert pair can drop the selection. That index is
    ''' restored afterwards and the warning picture is shown.
    ''' </summary>
    Private Sub cmb_F60_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F60.SelectedIndexChanged
        Dim tint_index As Integer
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
        Response_Cmb_Set(6)
        If cmb_F71.SelectedIndex > 0 And cmb_F71.SelectedIndex < 5 Then pctbx_FastOCP.Visible = True
        If cmb_F71.SelectedIndex > 0 And cmb_F71.SelectedIndex < 5 Then
            tint_index = cmb_F71.SelectedIndex
            pctbx_FastOCP.Visible = True
            cmb_F71.Items.RemoveAt(1)
            cmb_F71.Items.Insert(1, "Allow 1 time, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(2)
            cmb_F71.Items.Insert(2, "Allow 2 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(3)
            cmb_F71.Items.Insert(3, "Allow 4 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(4)
            cmb_F71.Items.Insert(4, "Allow 8 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.SelectedIndex = tint_index
        Else
            cmb_F71.Items.RemoveAt(1)
            cmb_F71.Items.Insert(1, "Allow 1 time, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(2)
            cmb_F71.Items.Insert(2, "Allow 2 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(3)
            cmb_F71.Items.Insert(3, "Allow 4 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
            cmb_F71.Items.RemoveAt(4)
            cmb_F71.Items.Insert(4, "Allow 8 times, then shut-down and soft-start after" & cmb_F60.SelectedItem)
        End If
    End Sub
    ''' <summary>
    ''' Like the other simple handlers below, this only marks the form as changed: Variable_Change
    ''' becomes True and the Apply button switches to image 0, the pending look.
    ''' </summary>
    Private Sub cmb_F70_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F70.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F80_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F90_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub cmb_F100_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F100.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F110_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F120_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F130_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F11.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F41_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F41.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F51_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F51.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F61_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F61.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F71_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F71.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F81_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F81.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F91_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F91.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F101_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F111_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F121_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F131_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub cmb_F12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F12.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F22_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F22.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F32_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F32.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F42_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F42.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F52_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F52.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F62_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F62.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F72_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F72.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F82_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F82.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F92_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_F92.SelectedIndexChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F102_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F112_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F122_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub cmb_F132_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    ''' <summary>
    ''' The disable-flag boxes mark the form as changed in the same way. Form_Setup's assignments to
    ''' them fire this too when a value differs, which is one reason setup clears the flag at its
    ''' end.
    ''' </summary>
    Private Sub ckbx_F1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F1.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F2.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F3.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F4.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F5.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F6.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F7.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub
    Private Sub ckbx_F8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbx_F8.CheckedChanged
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Checking VDDOV option 1 hides options 2 and 3. The hidden boxes keep their checked state.
    ''' </summary>
    Private Sub ckbx_F101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx_F101.CheckedChanged
        If ckbx_F101.Checked = True Then
            ckbx_F102.Visible = False
            ckbx_F103.Visible = False
        Else
            ckbx_F102.Visible = True
            ckbx_F103.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking a warning picture hides it; the next delay change that rewrites a selected entry
    ''' shows it again.
    ''' </summary>
    Private Sub pctbx_OLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctbx_OLP.Click
        pctbx_OLP.Visible = False
    End Sub
    Private Sub pctbx_FastOVP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctbx_FastOVP.Click
        pctbx_FastOVP.Visible = False
    End Sub
    Private Sub pctbx_FastOCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctbx_FastOCP.Click
        pctbx_FastOCP.Visible = False
    End Sub

    Private Sub cmb_F101_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_F101.SelectedIndexChanged

    End Sub
End Class
