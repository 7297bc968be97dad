<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SV
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Smart_volt = New System.Windows.Forms.Label()
        Me.cmb_Smart_volt = New System.Windows.Forms.ComboBox()
        Me.lbl_VOLL_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOLL_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOLH_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOLH_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOHL_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOHL_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOHH_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOHH_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOSH_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOSH_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOP1_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOP1_thresh = New System.Windows.Forms.TextBox()
        Me.lbl_VOP2_thresh = New System.Windows.Forms.Label()
        Me.txbx_VOP2_thresh = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_Smart_volt
        '
        Me.lbl_Smart_volt.Location = New System.Drawing.Point(20, 23)
        Me.lbl_Smart_volt.Name = "lbl_Smart_volt"
        Me.lbl_Smart_volt.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Smart_volt.Text = "Smart volt"
        '
        'cmb_Smart_volt
        '
        Me.cmb_Smart_volt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Smart_volt.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_Smart_volt.Location = New System.Drawing.Point(250, 20)
        Me.cmb_Smart_volt.Name = "cmb_Smart_volt"
        Me.cmb_Smart_volt.Size = New System.Drawing.Size(120, 20)
        Me.cmb_Smart_volt.TabIndex = 0
        '
        'lbl_VOLL_thresh
        '
        Me.lbl_VOLL_thresh.Location = New System.Drawing.Point(20, 63)
        Me.lbl_VOLL_thresh.Name = "lbl_VOLL_thresh"
        Me.lbl_VOLL_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOLL_thresh.Text = "VOLL thresh"
        '
        'txbx_VOLL_thresh
        '
        Me.txbx_VOLL_thresh.Location = New System.Drawing.Point(250, 60)
        Me.txbx_VOLL_thresh.Name = "txbx_VOLL_thresh"
        Me.txbx_VOLL_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOLL_thresh.TabIndex = 1
        '
        'lbl_VOLH_thresh
        '
        Me.lbl_VOLH_thresh.Location = New System.Drawing.Point(20, 103)
        Me.lbl_VOLH_thresh.Name = "lbl_VOLH_thresh"
        Me.lbl_VOLH_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOLH_thresh.Text = "VOLH thresh"
        '
        'txbx_VOLH_thresh
        '
        Me.txbx_VOLH_thresh.Location = New System.Drawing.Point(250, 100)
        Me.txbx_VOLH_thresh.Name = "txbx_VOLH_thresh"
        Me.txbx_VOLH_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOLH_thresh.TabIndex = 2
        '
        'lbl_VOHL_thresh
        '
        Me.lbl_VOHL_thresh.Location = New System.Drawing.Point(20, 143)
        Me.lbl_VOHL_thresh.Name = "lbl_VOHL_thresh"
        Me.lbl_VOHL_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOHL_thresh.Text = "VOHL thresh"
        '
        'txbx_VOHL_thresh
        '
        Me.txbx_VOHL_thresh.Location = New System.Drawing.Point(250, 140)
        Me.txbx_VOHL_thresh.Name = "txbx_VOHL_thresh"
        Me.txbx_VOHL_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOHL_thresh.TabIndex = 3
        '
        'lbl_VOHH_thresh
        '
        Me.lbl_VOHH_thresh.Location = New System.Drawing.Point(20, 183)
        Me.lbl_VOHH_thresh.Name = "lbl_VOHH_thresh"
        Me.lbl_VOHH_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOHH_thresh.Text = "VOHH thresh"
        '
        'txbx_VOHH_thresh
        '
        Me.txbx_VOHH_thresh.Location = New System.Drawing.Point(250, 180)
        Me.txbx_VOHH_thresh.Name = "txbx_VOHH_thresh"
        Me.txbx_VOHH_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOHH_thresh.TabIndex = 4
        '
        'lbl_VOSH_thresh
        '
        Me.lbl_VOSH_thresh.Location = New System.Drawing.Point(20, 223)
        Me.lbl_VOSH_thresh.Name = "lbl_VOSH_thresh"
        Me.lbl_VOSH_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOSH_thresh.Text = "VOSH thresh"
        '
        'txbx_VOSH_thresh
        '
        Me.txbx_VOSH_thresh.Location = New System.Drawing.Point(250, 220)
        Me.txbx_VOSH_thresh.Name = "txbx_VOSH_thresh"
        Me.txbx_VOSH_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOSH_thresh.TabIndex = 5
        '
        'lbl_VOP1_thresh
        '
        Me.lbl_VOP1_thresh.Location = New System.Drawing.Point(20, 263)
        Me.lbl_VOP1_thresh.Name = "lbl_VOP1_thresh"
        Me.lbl_VOP1_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOP1_thresh.Text = "VOP1 thresh"
        '
        'txbx_VOP1_thresh
        '
        Me.txbx_VOP1_thresh.Location = New System.Drawing.Point(250, 260)
        Me.txbx_VOP1_thresh.Name = "txbx_VOP1_thresh"
        Me.txbx_VOP1_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOP1_thresh.TabIndex = 6
        '
        'lbl_VOP2_thresh
        '
        Me.lbl_VOP2_thresh.Location = New System.Drawing.Point(20, 303)
        Me.lbl_VOP2_thresh.Name = "lbl_VOP2_thresh"
        Me.lbl_VOP2_thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VOP2_thresh.Text = "VOP2 thresh"
        '
        'txbx_VOP2_thresh
        '
        Me.txbx_VOP2_thresh.Location = New System.Drawing.Point(250, 300)
        Me.txbx_VOP2_thresh.Name = "txbx_VOP2_thresh"
        Me.txbx_VOP2_thresh.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VOP2_thresh.TabIndex = 7
        '
        'frm_SV
        '
        Me.Controls.Add(Me.lbl_Smart_volt)
        Me.Controls.Add(Me.cmb_Smart_volt)
        Me.Controls.Add(Me.lbl_VOLL_thresh)
        Me.Controls.Add(Me.txbx_VOLL_thresh)
        Me.Controls.Add(Me.lbl_VOLH_thresh)
        Me.Controls.Add(Me.txbx_VOLH_thresh)
        Me.Controls.Add(Me.lbl_VOHL_thresh)
        Me.Controls.Add(Me.txbx_VOHL_thresh)
        Me.Controls.Add(Me.lbl_VOHH_thresh)
        Me.Controls.Add(Me.txbx_VOHH_thresh)
        Me.Controls.Add(Me.lbl_VOSH_thresh)
        Me.Controls.Add(Me.txbx_VOSH_thresh)
        Me.Controls.Add(Me.lbl_VOP1_thresh)
        Me.Controls.Add(Me.txbx_VOP1_thresh)
        Me.Controls.Add(Me.lbl_VOP2_thresh)
        Me.Controls.Add(Me.txbx_VOP2_thresh)
        Me.Name = "frm_SV"
        Me.Text = "Smart Voltage Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Smart_volt As System.Windows.Forms.Label
    Friend WithEvents cmb_Smart_volt As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_VOLL_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOLL_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOLH_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOLH_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOHL_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOHL_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOHH_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOHH_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOSH_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOSH_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOP1_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOP1_thresh As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VOP2_thresh As System.Windows.Forms.Label
    Friend WithEvents txbx_VOP2_thresh As System.Windows.Forms.TextBox
End Class
