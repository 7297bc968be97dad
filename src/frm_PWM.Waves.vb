Imports AxShockwaveFlashObjects

Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows an edge's negative-modulation tick box only while its modulation (ModE) is on, ticked
    ''' from its ModS flag. Edges are ATRM, ATFM, BTRM and BTFM, slots 0 to 3.
    ''' </summary>
    Public Sub Mod_Visible(ByVal edge As String)
        Select Case edge
            Case "ATRM"
                ckbx_ATRMN.Visible = ModE(0, CInt(Me.Name))
                ckbx_ATRMN.Checked = ModS(0, CInt(Me.Name))
            Case "ATFM"
                ckbx_ATFMN.Visible = ModE(1, CInt(Me.Name))
                ckbx_ATFMN.Checked = ModS(1, CInt(Me.Name))
            Case "BTRM"
                ckbx_BTRMN.Visible = ModE(2, CInt(Me.Name))
                ckbx_BTRMN.Checked = ModS(2, CInt(Me.Name))
            Case "BTFM"
                ckbx_BTFMN.Visible = ModE(3, CInt(Me.Name))
                ckbx_BTFMN.Checked = ModS(3, CInt(Me.Name))
        End Select
    End Sub

    ''' <summary>
    ''' Puts an output's rising and falling edge positions into its movie and updates their labels.
    ''' </summary>
    Public Sub Setup_Waves(ByVal output As String)
        Select Case output
            Case "OUTA"
                swf_OUTA.SetVariable("_root.Rise._x", CStr(OUTA_X(0, CInt(Me.Name))))
                swf_OUTA.SetVariable("_root.Fall._x", CStr(OUTA_X(1, CInt(Me.Name))))
                Setup_Label("AR")
                Setup_Label("AF")
            Case "OUTB"
                swf_OUTB.SetVariable("_root.Rise._x", CStr(OUTB_X(0, CInt(Me.Name))))
                swf_OUTB.SetVariable("_root.Fall._x", CStr(OUTB_X(1, CInt(Me.Name))))
                Setup_Label("BR")
                Setup_Label("BF")
        End Select
        Setup_Label("SF")
    End Sub

    ''' <summary>
    ''' Puts the modulation range into an output's movie: each edge's range mark is shown while its
    ''' modulation is on, reaching ModH percent above and ModL percent below the edge, scaled by MH
    ''' and ML.
    ''' </summary>
    Public Sub Setup_Mods(ByVal output As String)
        Dim movie As AxShockwaveFlash = IIf(output = "OUTA", swf_OUTA, swf_OUTB)
        Dim slot As Integer = IIf(output = "OUTA", 0, 2)
        Dim edges() As String = {"Rise", "Fall"}
        For k As Integer = 0 To 1
            movie.SetVariable("_root." & edges(k) & "Mod._visible", IIf(ModE(slot + k, CInt(Me.Name)), "1", "0"))
            movie.SetVariable("_root." & edges(k) & "Mod.High._xscale", CStr(ModH(0, CInt(Me.Name)) * MH / 100))
            movie.SetVariable("_root." & edges(k) & "Mod.Low._xscale", CStr(ModL(0, CInt(Me.Name)) * ML / 100))
        Next
    End Sub

    ''' <summary>
    ''' Marks the window as holding changes that Apply has not written yet.
    ''' </summary>
    Friend Sub Mark_Changed()
        Variable_Change = True
        btn_Apply.BackgroundImage = frm_Main.imlst_Buttons.Images(0)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        If Variable_Change Then
            ' Pending changes are offered first; Cancel keeps the window open.
            Select Case MessageBox.Show("The settings you have changed have not been applied to the GUI, Apply Settings now?", "Warning", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    ' A failed write leaves the changes pending and the window open.
                    Apply_Changes()
                    If Variable_Change Then Exit Sub
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        frm_Win_Navi.Del_Win(Me.Text)
        If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
        Me.Close()
    End Sub

    Private Sub ckbx_ATRM_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_ATRM.CheckedChanged
        ModE(0, CInt(Me.Name)) = ckbx_ATRM.Checked
        Mod_Visible("ATRM")
        Setup_Mods("OUTA")
        Mark_Changed()
    End Sub

    Private Sub ckbx_ATFM_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_ATFM.CheckedChanged
        ModE(1, CInt(Me.Name)) = ckbx_ATFM.Checked
        Mod_Visible("ATFM")
        Setup_Mods("OUTA")
        Mark_Changed()
    End Sub

    Private Sub ckbx_BTRM_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_BTRM.CheckedChanged
        ModE(2, CInt(Me.Name)) = ckbx_BTRM.Checked
        Mod_Visible("BTRM")
        Setup_Mods("OUTB")
        Mark_Changed()
    End Sub

    Private Sub ckbx_BTFM_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_BTFM.CheckedChanged
        ModE(3, CInt(Me.Name)) = ckbx_BTFM.Checked
        Mod_Visible("BTFM")
        Setup_Mods("OUTB")
        Mark_Changed()
    End Sub

    Private Sub ckbx_DA_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_DA.CheckedChanged
        PWMD(0, CInt(Me.Name)) = ckbx_DA.Checked
        Mark_Changed()
    End Sub

    Private Sub ckbx_DB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_DB.CheckedChanged
        PWMD(1, CInt(Me.Name)) = ckbx_DB.Checked
        Mark_Changed()
    End Sub

    Private Sub cmb_Freq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Freq.SelectedIndexChanged
        If cmb_Freq.SelectedIndex < 0 Then Exit Sub
        ' The list index is the register code.
        SwitchFreq_Reg(CInt(Me.Name)) = cmb_Freq.SelectedIndex
        SwitchFreq_Val(CInt(Me.Name)) = SF_Conversion(SwitchFreq_Reg(CInt(Me.Name)))
        ' The edge positions are a share of the new period.
        OUTA_X(0, CInt(Me.Name)) = Time_2_X(OUTA_T(0, CInt(Me.Name)))
        OUTA_X(1, CInt(Me.Name)) = Time_2_X(OUTA_T(1, CInt(Me.Name)))
        OUTB_X(0, CInt(Me.Name)) = Time_2_X(OUTB_T(0, CInt(Me.Name)))
        OUTB_X(1, CInt(Me.Name)) = Time_2_X(OUTB_T(1, CInt(Me.Name)))
        Setup_Waves("OUTA")
        Setup_Waves("OUTB")
    End Sub

    ''' <summary>An edge dragged in an output's movie: "Rise" or "Fall" with its new x position.</summary>
    Private Sub swf_OUTA_FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent) Handles swf_OUTA.FSCommand
        Select Case e.command
            Case "Rise"
                OUTA_X(0, CInt(Me.Name)) = CSng(e.args)
                OUTA_T(0, CInt(Me.Name)) = X_2_Time(CSng(e.args))
                Setup_Label("AR")
            Case "Fall"
                OUTA_X(1, CInt(Me.Name)) = CSng(e.args)
                OUTA_T(1, CInt(Me.Name)) = X_2_Time(CSng(e.args))
                Setup_Label("AF")
        End Select
    End Sub

    Private Sub swf_OUTB_FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent) Handles swf_OUTB.FSCommand
        Select Case e.command
            Case "Rise"
                OUTB_X(0, CInt(Me.Name)) = CSng(e.args)
                OUTB_T(0, CInt(Me.Name)) = X_2_Time(CSng(e.args))
                Setup_Label("BR")
            Case "Fall"
                OUTB_X(1, CInt(Me.Name)) = CSng(e.args)
                OUTB_T(1, CInt(Me.Name)) = X_2_Time(CSng(e.args))
                Setup_Label("BF")
        End Select
    End Sub

End Class
