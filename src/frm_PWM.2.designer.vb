Partial Class frm_PWM
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents swf_OUTA As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents swf_OUTB As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ckbx_DA As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_DB As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_AR As System.Windows.Forms.Label
    Friend WithEvents lbl_AF As System.Windows.Forms.Label
    Friend WithEvents lbl_BF As System.Windows.Forms.Label
    Friend WithEvents lbl_BR As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbl_SF As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_ATFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_ATFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ckbx_ATRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_ATRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_ADR As System.Windows.Forms.ComboBox

    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label


    Friend WithEvents lbl_ADR As System.Windows.Forms.Label

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_DTThresh As System.Windows.Forms.ComboBox

    Friend WithEvents Label39 As System.Windows.Forms.Label


    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_CTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_CTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ckbx_CTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_CTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_BTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_BTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ckbx_BTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_BTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_AXTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_AXTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ckbx_AXTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_AXTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_2TFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_2TFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
End Class
