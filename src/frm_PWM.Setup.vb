' Shows and edits the PWM timing settings of one unit, whose index is the integer held in the
' form's Name and used as the column of every shared array. On load both waveform movies get the
' same file, the fixed combo lists are filled, and Get_Values reads each setting through Get_Val.
' Win_Setup then copies the shared arrays into the controls and turns stored edge times into x
' positions for drawing. Setup_Label clamps an edge time to one period and marks the form as
' changed through Variable_Change and the Apply button image; a complete read clears that mark.
Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

    Private Sub frm_PWM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        md_GUI_Enviornment.Label_Refresh(Me.Text)
        ' CInt throws unless Name holds an integer string, so each form instance must be named
        ' with its unit index.
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub frm_PWM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        swf_OUTA.Movie = Application.StartupPath & "\Restricted\SWF\PWMBlue.swf"
        swf_OUTB.Movie = Application.StartupPath & "\Restricted\SWF\PWMBlue.swf"
        Me.btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images.Item(1)
        ' Items(0) must exist at design time, because an empty list makes this index throw.
        Me.cmb_DeltaT1.Text = CStr(Me.cmb_DeltaT1.Items(0))
        Me.cmb_DeltaT2.Text = CStr(Me.cmb_DeltaT2.Items(0))
        Setup_Fixed_Cmb()
        Get_Values()
    End Sub

    Private Sub Setup_Fixed_Cmb()
        Dim index As Integer

        Me.cmb_Freq.Items.Clear()

        ' The 64 entries are ordered by register code, so Win_Setup can pick the displayed
        ' frequency with cmb_Freq.Items(SwitchFreq_Reg); a code outside 0..63 throws there.
        For index = 0 To 63
            Me.cmb_Freq.Items.Insert(index, Math.Round(SF_Conversion(index), 1))
        Next

        ' Each list gets 15 values from -35 to 35 in steps of 5: index 0 gives -35, index 7 gives
        ' 0 and index 14 gives 35. These lists are not cleared first, unlike cmb_Freq, so a second
        ' call would append duplicates.
        For index = 0 To 14
            Me.cmb_ADF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_BDF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_CDF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_DDF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_1DF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_2DF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_AXDF.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_ADR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_BDR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_CDR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_DDR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_1DR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_2DR.Items.Insert(index, index * 5 - 35)
        Next
        For index = 0 To 14
            Me.cmb_AXDR.Items.Insert(index, index * 5 - 35)
        Next
    End Sub

    Private Sub Setup_Modulation_CMB()
        Dim ModeMul As Integer

        Me.cmb_ModH.Items.Clear()
        Me.cmb_ModL.Items.Clear()

        ' In full-bridge mode ModeMul is 2 and halves the shown percentage, so a table value of 10
        ' is listed as "Nominal + 5%".
        ModeMul = IIf(Full_Bridge(CInt(Me.Name)), 2, 1)
        For index = 0 To 7
            Me.cmb_ModH.Items.Insert(index, "Nominal + " & Reg_2_ModH(index) / ModeMul & "%")
        Next
        For index = 0 To 3
            Me.cmb_ModL.Items.Insert(index, "Nominal - " & Reg_2_ModL(index) / ModeMul & "%")
        Next


        ' ModH(1, id) and ModL(1, id) hold register indexes and must fall within 0..7 and 0..3, or
        ' the item lookup throws.
        Me.cmb_ModH.Text = CStr(Me.cmb_ModH.Items(ModH(1, CInt(Me.Name))))
        Me.cmb_ModL.Text = CStr(Me.cmb_ModL.Items(ModL(1, CInt(Me.Name))))
        Setup_Mod()
    End Sub

    Public Sub Setup_Mod()
        Dim ModeMul As Integer

        ModeMul = IIf(Full_Bridge(CInt(Me.Name)), 2, 1) 'Want due to fullbridge mode to changing the modulation percentage effect
        ' Row 0 stores the effective percentage taken from the row 1 register index and divided by
        ' ModeMul in the same way as the combo text, so the two agree.
        ModH(0, CInt(Me.Name)) = Reg_2_ModH(ModH(1, CInt(Me.Name))) / ModeMul
        ModL(0, CInt(Me.Name)) = Reg_2_ModL(ModL(1, CInt(Me.Name))) / ModeMul
        ' MH and ML go back to 100 before Setup_Mods redraws both outputs.
        MH = 100
        ML = 100
        Setup_Mods("OUTA")
        Setup_Mods("OUTB")
    End Sub

    Private Sub Get_Values()
        ' The reads stop at the first failing Get_Val, so a partial read leaves the controls and
        ' Variable_Change as they were.
        If Not Get_Val("SwitchFreq", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("ModE", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("ModS", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("OUTA_R", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("OUTA_F", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("OUTB_R", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("OUTB_F", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("PWMD", CInt(Me.Name)) Then Exit Sub
        If Not Get_Val("PSON SWS", CInt(Me.Name)) Then Exit Sub
        Me.btn_PSON.Text = IIf(PSON_SWS(CInt(Me.Name)) = 1, "PSON = ON", "PSON = OFF")
        Win_Setup()
        ' The form is marked unchanged only after every read succeeds; image 1 is the unchanged
        ' state and Setup_Label shows image 0.
        Variable_Change = False
        Me.btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images.Item(1)
    End Sub

    Private Sub Win_Setup()
        ' Time_2_X depends on SwitchFreq_Val, so the frequency read must come first, and these x
        ' values are needed before Setup_Waves draws.
        OUTA_X(0, CInt(Me.Name)) = Time_2_X(OUTA_T(0, CInt(Me.Name)))
        OUTA_X(1, CInt(Me.Name)) = Time_2_X(OUTA_T(1, CInt(Me.Name)))
        OUTB_X(0, CInt(Me.Name)) = Time_2_X(OUTB_T(0, CInt(Me.Name)))
        OUTB_X(1, CInt(Me.Name)) = Time_2_X(OUTB_T(1, CInt(Me.Name)))

        Me.cmb_Freq.Text = CStr(Me.cmb_Freq.Items(SwitchFreq_Reg(CInt(Me.Name))))
        Me.ckbx_ATRM.Checked = ModE(0, CInt(Me.Name))
        Me.ckbx_ATFM.Checked = ModE(1, CInt(Me.Name))
        Me.ckbx_BTRM.Checked = ModE(2, CInt(Me.Name))
        Me.ckbx_BTFM.Checked = ModE(3, CInt(Me.Name))
        Me.ckbx_ATRMN.Checked = ModS(0, CInt(Me.Name))
        Me.ckbx_ATFMN.Checked = ModS(1, CInt(Me.Name))
        Me.ckbx_BTRMN.Checked = ModS(2, CInt(Me.Name))
        Me.ckbx_BTFMN.Checked = ModS(3, CInt(Me.Name))

        ' The ModE and ModS checkboxes are set just above, before the modulation lists and
        ' visibility are built from the same arrays.
        Setup_Modulation_CMB()
        Mod_Visible("ATRM")
        Mod_Visible("ATFM")
        Mod_Visible("BTRM")
        Mod_Visible("BTFM")
        Setup_Waves("OUTA")
        Setup_Waves("OUTB")
        Me.ckbx_DA.Checked = PWMD(0, CInt(Me.Name))
        Me.ckbx_DB.Checked = PWMD(1, CInt(Me.Name))
    End Sub

    Private Sub Setup_DTThresh_Cmb()
        Dim index As Integer

        For index = 0 To 7
            ' Each entry shows the threshold both as a percentage and as amps, scaled by Board(4,
            ' id).
            Me.cmb_DTThresh.Items.Insert(index, CStr(Math.Round(Reg_2_DTThresh(index) * 100, 2)) & "%..." & CStr(Math.Round(Reg_2_DTThresh(index) * Board(4, CInt(Me.Name)), 2)) & " A")
        Next
    End Sub

    Public Function Time_2_X(ByVal Time As Single) As Single
        ' 1000 / SwitchFreq_Val is one period in microseconds, which the SF label also shows. A
        ' time of 0 maps to x = 50 and a full period maps to 250. With a value of 100, the period
        ' is 10 us and 5 us maps to 5*200*100/1000 + 50 = 150. Only the upper end is clamped.
        If (Time > (1000 / SwitchFreq_Val(CInt(Me.Name)))) Then Time = 1000 / SwitchFreq_Val(CInt(Me.Name))
        Return ((((Time * 200) * SwitchFreq_Val(CInt(Me.Name))) / 1000) + 50)
    End Function
    Public Function AuxTime_2_X(ByVal Time As Single) As Single
        If (Time > (1000 / AuxFreq_Val(CInt(Me.Name)))) Then Time = 1000 / AuxFreq_Val(CInt(Me.Name))
        Return ((((Time * 200) * AuxFreq_Val(CInt(Me.Name))) / 1000) + 50)
    End Function
    ''' <summary>
    ''' This inverts Time_2_X and snaps the result to steps of 0.04 us. For x = 151.3 at a value of
    ''' 100 the time is 5.065, which becomes 0.126625 after dividing by 40, rounds to 0.127 and
    ''' gives 5.08.
    ''' </summary>
    Public Function X_2_Time(ByVal x As Single) As Single
        Dim Time As Single

        Time = ((x - 50) * 1000) / (200 * SwitchFreq_Val(CInt(Me.Name)))
        Time = Math.Round(Time / 40, 3) : Time = Time * 40
        ' The last rounding removes floating-point noise left by the multiplication.
        Time = Math.Round(Time, 3)
        Return Time
    End Function
    Public Function X_2_AuxTime(ByVal x As Single) As Single
        Dim Time As Single

        Time = ((x - 50) * 1000) / (200 * AuxFreq_Val(CInt(Me.Name)))
        ' Auxiliary times snap to steps of 0.005 us instead of 0.04.
        Time = Math.Round(Time / 5, 3) : Time = Time * 5
        Time = Math.Round(Time, 3)
        Return Time
    End Function
    Public Sub Setup_Label(ByVal label As String)
        Select Case label
            Case "AR"
                ' The clamp writes into the shared array, so the stored time changes as well as
                ' the label.
                If OUTA_T(0, CInt(Me.Name)) > (1000 / SwitchFreq_Val(CInt(Me.Name))) Then OUTA_T(0, CInt(Me.Name)) = (1000 / SwitchFreq_Val(CInt(Me.Name)))
                lbl_AR.Text = "TR = " & CStr(OUTA_T(0, CInt(Me.Name))) & " us"
                Setup_DTLabel("AR")
            Case "AF"
                If OUTA_T(1, CInt(Me.Name)) > (1000 / SwitchFreq_Val(CInt(Me.Name))) Then OUTA_T(1, CInt(Me.Name)) = (1000 / SwitchFreq_Val(CInt(Me.Name)))
                lbl_AF.Text = "TF = " & CStr(OUTA_T(1, CInt(Me.Name))) & " us"
                Setup_DTLabel("AF")
            Case "BR"
                If OUTB_T(0, CInt(Me.Name)) > (1000 / SwitchFreq_Val(CInt(Me.Name))) Then OUTB_T(0, CInt(Me.Name)) = (1000 / SwitchFreq_Val(CInt(Me.Name)))
                lbl_BR.Text = "TR = " & CStr(OUTB_T(0, CInt(Me.Name))) & " us"
                Setup_DTLabel("BR")
            Case "BF"
                If OUTB_T(1, CInt(Me.Name)) > (1000 / SwitchFreq_Val(CInt(Me.Name))) Then OUTB_T(1, CInt(Me.Name)) = (1000 / SwitchFreq_Val(CInt(Me.Name)))
                lbl_BF.Text = "TF = " & CStr(OUTB_T(1, CInt(Me.Name))) & " us"
                Setup_DTLabel("BF")
            Case "SF"
                lbl_SF.Text = CStr(1000 / SwitchFreq_Val(CInt(Me.Name))) & " us"
        End Select
        ' Every case, including "SF", marks the form as changed and switches Apply to image 0.
        Variable_Change = True
        Me.btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images.Item(0)
    End Sub

End Class
