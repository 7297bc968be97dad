<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Power
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_PIN_Settings = New System.Windows.Forms.Label()
        Me.txbx_PIN_Settings = New System.Windows.Forms.TextBox()
        Me.lbl_pinopw_thresh = New System.Windows.Forms.Label()
        Me.txbx_pinopw_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_low_p_thresh = New System.Windows.Forms.Label()
        Me.txbx_low_p_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_low_p_thresh_hyst = New System.Windows.Forms.Label()
        Me.txbx_low_p_thresh_hyst = New System.Windows.Forms.TextBox()
        Me.lbl_Phase_Shed = New System.Windows.Forms.Label()
        Me.cmb_Phase_Shed = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lbl_PIN_Settings
        '
        Me.lbl_PIN_Settings.Location = New System.Drawing.Point(20, 23)
        Me.lbl_PIN_Settings.Name = "lbl_PIN_Settings"
        Me.lbl_PIN_Settings.Size = New System.Drawing.Size(220, 20)
        Me.lbl_PIN_Settings.Text = "PIN Settings"
        '
        'txbx_PIN_Settings
        '
        Me.txbx_PIN_Settings.Location = New System.Drawing.Point(250, 20)
        Me.txbx_PIN_Settings.Name = "txbx_PIN_Settings"
        Me.txbx_PIN_Settings.Size = New System.Drawing.Size(120, 20)
        Me.txbx_PIN_Settings.TabIndex = 0
        '
        'lbl_pinopw_thresh
        '
        Me.lbl_pinopw_thresh.Location = New System.Drawing.Point(20, 63)
        Me.lbl_pinopw_thresh.Name = "lbl_pinopw_thresh"
        Me.lbl_pinopw_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_pinopw_thresh.Text = "pinopw thresh"
        '
        'txbx_pinopw_thresh
        '
        Me.txbx_pinopw_thresh.Location = New System.Drawing.Point(250, 60)
        Me.txbx_pinopw_thresh.Name = "txbx_pinopw_thresh"
        Me.txbx_pinopw_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_pinopw_thresh.TabIndex = 1
        '
        'lbl_low_p_thresh
        '
        Me.lbl_low_p_thresh.Location = New System.Drawing.Point(20, 103)
        Me.lbl_low_p_thresh.Name = "lbl_low_p_thresh"
        Me.lbl_low_p_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_low_p_thresh.Text = "low p thresh"
        '
        'txbx_low_p_thresh
        '
        Me.txbx_low_p_thresh.Location = New System.Drawing.Point(250, 100)
        Me.txbx_low_p_thresh.Name = "txbx_low_p_thresh"
        Me.txbx_low_p_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_low_p_thresh.TabIndex = 2
        '
        'lbl_low_p_thresh_hyst
        '
        Me.lbl_low_p_thresh_hyst.Location = New System.Drawing.Point(20, 143)
        Me.lbl_low_p_thresh_hyst.Name = "lbl_low_p_thresh_hyst"
        Me.lbl_low_p_thresh_hyst.Size = New System.Drawing.Size(220, 20)
        Me.lbl_low_p_thresh_hyst.Text = "low p thresh hyst"
        '
        'txbx_low_p_thresh_hyst
        '
        Me.txbx_low_p_thresh_hyst.Location = New System.Drawing.Point(250, 140)
        Me.txbx_low_p_thresh_hyst.Name = "txbx_low_p_thresh_hyst"
        Me.txbx_low_p_thresh_hyst.Size = New System.Drawing.Size(120, 20)
        Me.txbx_low_p_thresh_hyst.TabIndex = 3
        '
        'lbl_Phase_Shed
        '
        Me.lbl_Phase_Shed.Location = New System.Drawing.Point(20, 183)
        Me.lbl_Phase_Shed.Name = "lbl_Phase_Shed"
        Me.lbl_Phase_Shed.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Phase_Shed.Text = "Phase_Shed"
        '
        'cmb_Phase_Shed
        '
        Me.cmb_Phase_Shed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Phase_Shed.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_Phase_Shed.Location = New System.Drawing.Point(250, 180)
        Me.cmb_Phase_Shed.Name = "cmb_Phase_Shed"
        Me.cmb_Phase_Shed.Size = New System.Drawing.Size(120, 20)
        Me.cmb_Phase_Shed.TabIndex = 4
        '
        'frm_Power
        '
        Me.Controls.Add(Me.lbl_PIN_Settings)
        Me.Controls.Add(Me.txbx_PIN_Settings)
        Me.Controls.Add(Me.lbl_pinopw_thresh)
        Me.Controls.Add(Me.txbx_pinopw_thresh)
        Me.Controls.Add(Me.lbl_low_p_thresh)
        Me.Controls.Add(Me.txbx_low_p_thresh)
        Me.Controls.Add(Me.lbl_low_p_thresh_hyst)
        Me.Controls.Add(Me.txbx_low_p_thresh_hyst)
        Me.Controls.Add(Me.lbl_Phase_Shed)
        Me.Controls.Add(Me.cmb_Phase_Shed)
        Me.Name = "frm_Power"
        Me.Text = "Power Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_PIN_Settings As System.Windows.Forms.Label
    Friend WithEvents txbx_PIN_Settings As System.Windows.Forms.TextBox
    Friend WithEvents lbl_pinopw_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_pinopw_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_low_p_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_low_p_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_low_p_thresh_hyst As System.Windows.Forms.Label
    Friend WithEvents txbx_low_p_thresh_hyst As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Phase_Shed As System.Windows.Forms.Label
    Friend WithEvents cmb_Phase_Shed As System.Windows.Forms.ComboBox
End Class
