' Handles this form's checkbox and button events, storing each control's state in shared tables
' keyed by the form's name before calling Mod_Visible or Set_Val.
Option Explicit On

Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots 0 to 3 of ModS pair with ATRM, ATFM, BTRM and BTFM, and each slot is set before
    ''' Mod_Visible is called.
    ''' </summary>
    Private Sub ckbx_ATRMN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_ATRMN.CheckedChanged
        ModS(0, Me.Name) = ckbx_ATRMN.Checked
        Mod_Visible("ATRM")
    End Sub
    Private Sub ckbx_ATFMN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_ATFMN.CheckedChanged
        ModS(1, Me.Name) = ckbx_ATFMN.Checked
        Mod_Visible("ATFM")
    End Sub
    Private Sub ckbx_BTRMN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_BTRMN.CheckedChanged
        ModS(2, Me.Name) = ckbx_BTRMN.Checked
        Mod_Visible("BTRM")
    End Sub
    Private Sub ckbx_BTFMN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbx_BTFMN.CheckedChanged
        ModS(3, Me.Name) = ckbx_BTFMN.Checked
        Mod_Visible("BTFM")
    End Sub
    Private Sub btn_PSON_Click(sender As System.Object, e As System.EventArgs) Handles btn_PSON.Click
        ' Any stored value other than 1, for example 0, becomes 1, and only 1 becomes 0.
        PSON_SWS(Me.Name) = CInt(IIf(PSON_SWS(Me.Name) = 1, 0, 1))
        btn_PSON.Text = CStr(IIf(PSON_SWS(Me.Name) = 1, "PSON = ON", "PSON = OFF"))
        Set_Val("PSON SWS", Me.Name)
    End Sub

End Class
