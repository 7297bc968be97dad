' Turns the form's combo-box choices into stored settings and readout labels, with every value
' kept per form under Me.Name. CMB_2_T maps a combo index to one stored edge time, and Delta_T
' subtracts two of these to show the gap between the chosen edges. The four dead-time combos go
' through Setup_DTLabel and DTCmb_2_Lbl, which store the selection and its converted time and
' rewrite the matching label. Dead-time and threshold changes set Variable_Change and show button
' image 0. Apply_Changes writes the values in a fixed order and clears the flag only when every
' write succeeds.
Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indices come in pairs: an even index reads element 0 and an odd index reads element 1 of
    ''' OUTA, OUTB, OUTC, OUTD, SR1, SR2 and OUTAUX in turn, so index 5 reads OUTC_T(1). Any index
    ''' outside 0 to 13, including -1 when nothing is selected, falls through to 0.
    ''' </summary>
    Private Function CMB_2_T(ByVal cmb As Integer) As Single
        Select Case cmb
            Case 0
                Return OUTA_T(0, Me.Name)
            Case 1
                Return OUTA_T(1, Me.Name)
            Case 2
                Return OUTB_T(0, Me.Name)
            Case 3
                Return OUTB_T(1, Me.Name)
            Case 4
                Return OUTC_T(0, Me.Name)
            Case 5
                Return OUTC_T(1, Me.Name)
            Case 6
                Return OUTD_T(0, Me.Name)
            Case 7
                Return OUTD_T(1, Me.Name)
            Case 8
                Return SR1_T(0, Me.Name)
            Case 9
                Return SR1_T(1, Me.Name)
            Case 10
                Return SR2_T(0, Me.Name)
            Case 11
                Return SR2_T(1, Me.Name)
            Case 12
                Return OUTAUX_T(0, Me.Name)
            Case 13
                Return OUTAUX_T(1, Me.Name)
        End Select
        Return 0
    End Function

    Private Sub cmb_DeltaT1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_DeltaT1.SelectedIndexChanged
        Delta_T()
    End Sub

    Private Sub cmb_DeltaT2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_DeltaT2.SelectedIndexChanged
        Delta_T()
    End Sub

    Sub Delta_T()
        ' The first selection minus the second, so the result goes negative when the second time
        ' is larger; for example, 3.25 - 1.5 shows "T = 1.75 us".
        lbl_deltaT.Text = "T = " & Math.Round(CMB_2_T(cmb_DeltaT1.SelectedIndex) - CMB_2_T(cmb_DeltaT2.SelectedIndex), 3) & " us"
    End Sub

    Private Sub cmb_ADR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ADR.SelectedIndexChanged
        Setup_DTLabel("AR")
    End Sub

    Private Sub cmb_BDR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_BDR.SelectedIndexChanged
        Setup_DTLabel("BR")
    End Sub

    ''' <summary>
    ''' DTI, DTT and lbl are written back through the ByRef arguments. The combo index passes
    ''' through DTCmb_2_Reg and then DTReg_2_Time, and the label adds DTT scaled by 0.001 to T: with
    ''' T = 1.5 and DTT = 250, it shows "TR = 1.75 us".
    ''' </summary>
    Private Sub DTCmb_2_Lbl(ByVal SI As Integer, ByRef DTI As Integer, ByRef DTT As Integer, ByRef lbl As String, ByVal T As Single)
        DTI = SI
        DTT = DTReg_2_Time(DTCmb_2_Reg(DTI))
        lbl = "TR = " & Math.Round(T + (DTT * 0.001), 3) & " us"
    End Sub

    ''' <summary>
    ''' Codes ending in R use element 0 of the output time and codes ending in F use element 1, with
    ''' DT rows 0 to 3 in the order AR, AF, BR, BF. A code that matches no case still marks changes
    ''' pending.
    ''' </summary>
    Sub Setup_DTLabel(ByVal edge As String)
        Select Case edge
            Case "AR"
                DTCmb_2_Lbl(cmb_ADR.SelectedIndex, DT(0, 1, Me.Name), DT(0, 0, Me.Name), lbl_ADR.Text, OUTA_T(0, Me.Name))
            Case "AF"
                DTCmb_2_Lbl(cmb_ADF.SelectedIndex, DT(1, 1, Me.Name), DT(1, 0, Me.Name), lbl_ADF.Text, OUTA_T(1, Me.Name))
            Case "BR"
                DTCmb_2_Lbl(cmb_BDR.SelectedIndex, DT(2, 1, Me.Name), DT(2, 0, Me.Name), lbl_BDR.Text, OUTB_T(0, Me.Name))
            Case "BF"
                DTCmb_2_Lbl(cmb_BDF.SelectedIndex, DT(3, 1, Me.Name), DT(3, 0, Me.Name), lbl_BDF.Text, OUTB_T(1, Me.Name))
        End Select

        ' Marks the settings as pending; only a fully successful Apply_Changes clears this flag
        ' and shows image 1.
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub cmb_ADF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ADF.SelectedIndexChanged
        Setup_DTLabel("AF")
    End Sub

    Private Sub cmb_BDF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_BDF.SelectedIndexChanged
        Setup_DTLabel("BF")
    End Sub

    Private Sub cmb_DTThresh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_DTThresh.SelectedIndexChanged
        ' Stores the raw combo index as it stands, with no conversion.
        DTThresh(Me.Name) = cmb_DTThresh.SelectedIndex
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub btn_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        Apply_Changes()
    End Sub

    ''' <summary>
    ''' Writes stop at the first Set_Val that fails, so the values after it are not sent and the
    ''' changes stay pending. "Go" is sent only after all eight writes succeed.
    ''' </summary>
    Overridable Sub Apply_Changes()
        Dim error_check As Boolean

        error_check = Not Set_Val("OUTA_R", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("OUTA_F", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("OUTB_R", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("OUTB_F", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("ModE", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("ModS", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("SwitchFreq", Me.Name) : If error_check = True Then Exit Sub
        error_check = Not Set_Val("PWMD", Me.Name) : If error_check = True Then Exit Sub

        error_check = Not Set_Val("Go", Me.Name) : If error_check = True Then Exit Sub
        ' Reached only after Go is accepted, so a failed write leaves both the pending flag and
        ' the button image unchanged.
        Variable_Change = False
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(1)
    End Sub


    Private Sub cmb_ModH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ModH.SelectedIndexChanged
        ' Only column 1 is written here, and the value is stored before Setup_Mod runs, so
        ' Setup_Mod sees the new index.
        ModH(1, Me.Name) = cmb_ModH.SelectedIndex
        Setup_Mod()
    End Sub

    Private Sub cmb_ModL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ModL.SelectedIndexChanged
        ModL(1, Me.Name) = cmb_ModL.SelectedIndex
        Setup_Mod()
    End Sub
End Class
