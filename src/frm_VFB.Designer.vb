<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_VFB
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_VOUT_Set = New System.Windows.Forms.Label()
        Me.txbx_VOUT_Set = New System.Windows.Forms.TextBox()
        Me.lbl_vfbaovf_thresh = New System.Windows.Forms.Label()
        Me.txbx_vfbaovf_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_vfbaovf_hyst = New System.Windows.Forms.Label()
        Me.txbx_vfbaovf_hyst = New System.Windows.Forms.TextBox()
        Me.lbl_vfbaovw_thresh = New System.Windows.Forms.Label()
        Me.txbx_vfbaovw_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_vfbuvf_thresh = New System.Windows.Forms.Label()
        Me.txbx_vfbuvf_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_UV_warn_thresh = New System.Windows.Forms.Label()
        Me.txbx_UV_warn_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_vfbfovr_thresh = New System.Windows.Forms.Label()
        Me.txbx_vfbfovr_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_vfbfovf_thresh = New System.Windows.Forms.Label()
        Me.txbx_vfbfovf_thresh = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_VOUT_Set
        '
        Me.lbl_VOUT_Set.Location = New System.Drawing.Point(20, 23)
        Me.lbl_VOUT_Set.Name = "lbl_VOUT_Set"
        Me.lbl_VOUT_Set.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOUT_Set.Text = "VOUT_Set"
        '
        'txbx_VOUT_Set
        '
        Me.txbx_VOUT_Set.Location = New System.Drawing.Point(250, 20)
        Me.txbx_VOUT_Set.Name = "txbx_VOUT_Set"
        Me.txbx_VOUT_Set.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOUT_Set.TabIndex = 0
        '
        'lbl_vfbaovf_thresh
        '
        Me.lbl_vfbaovf_thresh.Location = New System.Drawing.Point(20, 63)
        Me.lbl_vfbaovf_thresh.Name = "lbl_vfbaovf_thresh"
        Me.lbl_vfbaovf_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbaovf_thresh.Text = "vfbaovf thresh"
        '
        'txbx_vfbaovf_thresh
        '
        Me.txbx_vfbaovf_thresh.Location = New System.Drawing.Point(250, 60)
        Me.txbx_vfbaovf_thresh.Name = "txbx_vfbaovf_thresh"
        Me.txbx_vfbaovf_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbaovf_thresh.TabIndex = 1
        '
        'lbl_vfbaovf_hyst
        '
        Me.lbl_vfbaovf_hyst.Location = New System.Drawing.Point(20, 103)
        Me.lbl_vfbaovf_hyst.Name = "lbl_vfbaovf_hyst"
        Me.lbl_vfbaovf_hyst.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbaovf_hyst.Text = "vfbaovf hyst"
        '
        'txbx_vfbaovf_hyst
        '
        Me.txbx_vfbaovf_hyst.Location = New System.Drawing.Point(250, 100)
        Me.txbx_vfbaovf_hyst.Name = "txbx_vfbaovf_hyst"
        Me.txbx_vfbaovf_hyst.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbaovf_hyst.TabIndex = 2
        '
        'lbl_vfbaovw_thresh
        '
        Me.lbl_vfbaovw_thresh.Location = New System.Drawing.Point(20, 143)
        Me.lbl_vfbaovw_thresh.Name = "lbl_vfbaovw_thresh"
        Me.lbl_vfbaovw_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbaovw_thresh.Text = "vfbaovw thresh"
        '
        'txbx_vfbaovw_thresh
        '
        Me.txbx_vfbaovw_thresh.Location = New System.Drawing.Point(250, 140)
        Me.txbx_vfbaovw_thresh.Name = "txbx_vfbaovw_thresh"
        Me.txbx_vfbaovw_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbaovw_thresh.TabIndex = 3
        '
        'lbl_vfbuvf_thresh
        '
        Me.lbl_vfbuvf_thresh.Location = New System.Drawing.Point(20, 183)
        Me.lbl_vfbuvf_thresh.Name = "lbl_vfbuvf_thresh"
        Me.lbl_vfbuvf_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbuvf_thresh.Text = "vfbuvf thresh"
        '
        'txbx_vfbuvf_thresh
        '
        Me.txbx_vfbuvf_thresh.Location = New System.Drawing.Point(250, 180)
        Me.txbx_vfbuvf_thresh.Name = "txbx_vfbuvf_thresh"
        Me.txbx_vfbuvf_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbuvf_thresh.TabIndex = 4
        '
        'lbl_UV_warn_thresh
        '
        Me.lbl_UV_warn_thresh.Location = New System.Drawing.Point(20, 223)
        Me.lbl_UV_warn_thresh.Name = "lbl_UV_warn_thresh"
        Me.lbl_UV_warn_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_UV_warn_thresh.Text = "UV_warn thresh"
        '
        'txbx_UV_warn_thresh
        '
        Me.txbx_UV_warn_thresh.Location = New System.Drawing.Point(250, 220)
        Me.txbx_UV_warn_thresh.Name = "txbx_UV_warn_thresh"
        Me.txbx_UV_warn_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_UV_warn_thresh.TabIndex = 5
        '
        'lbl_vfbfovr_thresh
        '
        Me.lbl_vfbfovr_thresh.Location = New System.Drawing.Point(20, 263)
        Me.lbl_vfbfovr_thresh.Name = "lbl_vfbfovr_thresh"
        Me.lbl_vfbfovr_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbfovr_thresh.Text = "vfbfovr thresh"
        '
        'txbx_vfbfovr_thresh
        '
        Me.txbx_vfbfovr_thresh.Location = New System.Drawing.Point(250, 260)
        Me.txbx_vfbfovr_thresh.Name = "txbx_vfbfovr_thresh"
        Me.txbx_vfbfovr_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbfovr_thresh.TabIndex = 6
        '
        'lbl_vfbfovf_thresh
        '
        Me.lbl_vfbfovf_thresh.Location = New System.Drawing.Point(20, 303)
        Me.lbl_vfbfovf_thresh.Name = "lbl_vfbfovf_thresh"
        Me.lbl_vfbfovf_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_vfbfovf_thresh.Text = "vfbfovf thresh"
        '
        'txbx_vfbfovf_thresh
        '
        Me.txbx_vfbfovf_thresh.Location = New System.Drawing.Point(250, 300)
        Me.txbx_vfbfovf_thresh.Name = "txbx_vfbfovf_thresh"
        Me.txbx_vfbfovf_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_vfbfovf_thresh.TabIndex = 7
        '
        'frm_VFB
        '
        Me.Controls.Add(Me.lbl_VOUT_Set)
        Me.Controls.Add(Me.txbx_VOUT_Set)
        Me.Controls.Add(Me.lbl_vfbaovf_thresh)
        Me.Controls.Add(Me.txbx_vfbaovf_thresh)
        Me.Controls.Add(Me.lbl_vfbaovf_hyst)
        Me.Controls.Add(Me.txbx_vfbaovf_hyst)
        Me.Controls.Add(Me.lbl_vfbaovw_thresh)
        Me.Controls.Add(Me.txbx_vfbaovw_thresh)
        Me.Controls.Add(Me.lbl_vfbuvf_thresh)
        Me.Controls.Add(Me.txbx_vfbuvf_thresh)
        Me.Controls.Add(Me.lbl_UV_warn_thresh)
        Me.Controls.Add(Me.txbx_UV_warn_thresh)
        Me.Controls.Add(Me.lbl_vfbfovr_thresh)
        Me.Controls.Add(Me.txbx_vfbfovr_thresh)
        Me.Controls.Add(Me.lbl_vfbfovf_thresh)
        Me.Controls.Add(Me.txbx_vfbfovf_thresh)
        Me.Name = "frm_VFB"
        Me.Text = "VFB Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_VOUT_Set As System.Windows.Forms.Label
    Friend WithEvents txbx_VOUT_Set As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbaovf_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbaovf_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbaovf_hyst As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbaovf_hyst As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbaovw_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbaovw_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbuvf_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbuvf_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_UV_warn_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_UV_warn_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbfovr_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbfovr_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_vfbfovf_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_vfbfovf_thresh As System.Windows.Forms.TextBox
End Class
