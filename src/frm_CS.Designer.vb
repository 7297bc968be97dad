<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CS
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_CS_Range = New System.Windows.Forms.Label()
        Me.cmb_CS_Range = New System.Windows.Forms.ComboBox()
        Me.lbl_csaocf_thresh = New System.Windows.Forms.Label()
        Me.txbx_csaocf_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_csaocw_thresh = New System.Windows.Forms.Label()
        Me.txbx_csaocw_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_csfocf_thresh = New System.Windows.Forms.Label()
        Me.cmb_csfocf_thresh = New System.Windows.Forms.ComboBox()
        Me.lbl_ILIM_Sense = New System.Windows.Forms.Label()
        Me.cmb_ILIM_Sense = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lbl_CS_Range
        '
        Me.lbl_CS_Range.Location = New System.Drawing.Point(20, 23)
        Me.lbl_CS_Range.Name = "lbl_CS_Range"
        Me.lbl_CS_Range.Size = New System.Drawing.Size(220, 20)
        Me.lbl_CS_Range.Text = "CS Range"
        '
        'cmb_CS_Range
        '
        Me.cmb_CS_Range.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_CS_Range.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_CS_Range.Location = New System.Drawing.Point(250, 20)
        Me.cmb_CS_Range.Name = "cmb_CS_Range"
        Me.cmb_CS_Range.Size = New System.Drawing.Size(120, 20)
        Me.cmb_CS_Range.TabIndex = 0
        '
        'lbl_csaocf_thresh
        '
        Me.lbl_csaocf_thresh.Location = New System.Drawing.Point(20, 63)
        Me.lbl_csaocf_thresh.Name = "lbl_csaocf_thresh"
        Me.lbl_csaocf_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_csaocf_thresh.Text = "csaocf thresh"
        '
        'txbx_csaocf_thresh
        '
        Me.txbx_csaocf_thresh.Location = New System.Drawing.Point(250, 60)
        Me.txbx_csaocf_thresh.Name = "txbx_csaocf_thresh"
        Me.txbx_csaocf_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_csaocf_thresh.TabIndex = 1
        '
        'lbl_csaocw_thresh
        '
        Me.lbl_csaocw_thresh.Location = New System.Drawing.Point(20, 103)
        Me.lbl_csaocw_thresh.Name = "lbl_csaocw_thresh"
        Me.lbl_csaocw_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_csaocw_thresh.Text = "csaocw thresh"
        '
        'txbx_csaocw_thresh
        '
        Me.txbx_csaocw_thresh.Location = New System.Drawing.Point(250, 100)
        Me.txbx_csaocw_thresh.Name = "txbx_csaocw_thresh"
        Me.txbx_csaocw_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_csaocw_thresh.TabIndex = 2
        '
        'lbl_csfocf_thresh
        '
        Me.lbl_csfocf_thresh.Location = New System.Drawing.Point(20, 143)
        Me.lbl_csfocf_thresh.Name = "lbl_csfocf_thresh"
        Me.lbl_csfocf_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_csfocf_thresh.Text = "csfocf thresh"
        '
        'cmb_csfocf_thresh
        '
        Me.cmb_csfocf_thresh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_csfocf_thresh.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmb_csfocf_thresh.Location = New System.Drawing.Point(250, 140)
        Me.cmb_csfocf_thresh.Name = "cmb_csfocf_thresh"
        Me.cmb_csfocf_thresh.Size = New System.Drawing.Size(120, 20)
        Me.cmb_csfocf_thresh.TabIndex = 3
        '
        'lbl_ILIM_Sense
        '
        Me.lbl_ILIM_Sense.Location = New System.Drawing.Point(20, 183)
        Me.lbl_ILIM_Sense.Name = "lbl_ILIM_Sense"
        Me.lbl_ILIM_Sense.Size = New System.Drawing.Size(220, 20)
        Me.lbl_ILIM_Sense.Text = "ILIM Sense"
        '
        'cmb_ILIM_Sense
        '
        Me.cmb_ILIM_Sense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ILIM_Sense.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_ILIM_Sense.Location = New System.Drawing.Point(250, 180)
        Me.cmb_ILIM_Sense.Name = "cmb_ILIM_Sense"
        Me.cmb_ILIM_Sense.Size = New System.Drawing.Size(120, 20)
        Me.cmb_ILIM_Sense.TabIndex = 4
        '
        'frm_CS
        '
        Me.Controls.Add(Me.lbl_CS_Range)
        Me.Controls.Add(Me.cmb_CS_Range)
        Me.Controls.Add(Me.lbl_csaocf_thresh)
        Me.Controls.Add(Me.txbx_csaocf_thresh)
        Me.Controls.Add(Me.lbl_csaocw_thresh)
        Me.Controls.Add(Me.txbx_csaocw_thresh)
        Me.Controls.Add(Me.lbl_csfocf_thresh)
        Me.Controls.Add(Me.cmb_csfocf_thresh)
        Me.Controls.Add(Me.lbl_ILIM_Sense)
        Me.Controls.Add(Me.cmb_ILIM_Sense)
        Me.Name = "frm_CS"
        Me.Text = "Current Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_CS_Range As System.Windows.Forms.Label
    Friend WithEvents cmb_CS_Range As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_csaocf_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_csaocf_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_csaocw_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_csaocw_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_csfocf_thresh As System.Windows.Forms.Label
    Friend WithEvents cmb_csfocf_thresh As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ILIM_Sense As System.Windows.Forms.Label
    Friend WithEvents cmb_ILIM_Sense As System.Windows.Forms.ComboBox
End Class
