<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Trim
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_RTD_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_RTD_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_RTD_O_Trim = New System.Windows.Forms.Label()
        Me.txbx_RTD_O_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_VFB_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_VFB_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_VAC_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_VAC_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_VAC_O_Trim = New System.Windows.Forms.Label()
        Me.txbx_VAC_O_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_CS_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_CS_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_CS_G2_Trim = New System.Windows.Forms.Label()
        Me.txbx_CS_G2_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_CS_O_Trim = New System.Windows.Forms.Label()
        Me.txbx_CS_O_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_PIN_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_PIN_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_PIN_O_Trim = New System.Windows.Forms.Label()
        Me.txbx_PIN_O_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_PIN2_G_Trim = New System.Windows.Forms.Label()
        Me.txbx_PIN2_G_Trim = New System.Windows.Forms.TextBox()
        Me.lbl_PIN2_O_Trim = New System.Windows.Forms.Label()
        Me.txbx_PIN2_O_Trim = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_RTD_G_Trim
        '
        Me.lbl_RTD_G_Trim.Location = New System.Drawing.Point(20, 23)
        Me.lbl_RTD_G_Trim.Name = "lbl_RTD_G_Trim"
        Me.lbl_RTD_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_RTD_G_Trim.Text = "RTD G Trim"
        '
        'txbx_RTD_G_Trim
        '
        Me.txbx_RTD_G_Trim.Location = New System.Drawing.Point(250, 20)
        Me.txbx_RTD_G_Trim.Name = "txbx_RTD_G_Trim"
        Me.txbx_RTD_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_RTD_G_Trim.TabIndex = 0
        '
        'lbl_RTD_O_Trim
        '
        Me.lbl_RTD_O_Trim.Location = New System.Drawing.Point(20, 63)
        Me.lbl_RTD_O_Trim.Name = "lbl_RTD_O_Trim"
        Me.lbl_RTD_O_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_RTD_O_Trim.Text = "RTD O Trim"
        '
        'txbx_RTD_O_Trim
        '
        Me.txbx_RTD_O_Trim.Location = New System.Drawing.Point(250, 60)
        Me.txbx_RTD_O_Trim.Name = "txbx_RTD_O_Trim"
        Me.txbx_RTD_O_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_RTD_O_Trim.TabIndex = 1
        '
        'lbl_VFB_G_Trim
        '
        Me.lbl_VFB_G_Trim.Location = New System.Drawing.Point(20, 103)
        Me.lbl_VFB_G_Trim.Name = "lbl_VFB_G_Trim"
        Me.lbl_VFB_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VFB_G_Trim.Text = "VFB G Trim"
        '
        'txbx_VFB_G_Trim
        '
        Me.txbx_VFB_G_Trim.Location = New System.Drawing.Point(250, 100)
        Me.txbx_VFB_G_Trim.Name = "txbx_VFB_G_Trim"
        Me.txbx_VFB_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VFB_G_Trim.TabIndex = 2
        '
        'lbl_VAC_G_Trim
        '
        Me.lbl_VAC_G_Trim.Location = New System.Drawing.Point(20, 143)
        Me.lbl_VAC_G_Trim.Name = "lbl_VAC_G_Trim"
        Me.lbl_VAC_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VAC_G_Trim.Text = "VAC G Trim"
        '
        'txbx_VAC_G_Trim
        '
        Me.txbx_VAC_G_Trim.Location = New System.Drawing.Point(250, 140)
        Me.txbx_VAC_G_Trim.Name = "txbx_VAC_G_Trim"
        Me.txbx_VAC_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VAC_G_Trim.TabIndex = 3
        '
        'lbl_VAC_O_Trim
        '
        Me.lbl_VAC_O_Trim.Location = New System.Drawing.Point(20, 183)
        Me.lbl_VAC_O_Trim.Name = "lbl_VAC_O_Trim"
        Me.lbl_VAC_O_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_VAC_O_Trim.Text = "VAC O Trim"
        '
        'txbx_VAC_O_Trim
        '
        Me.txbx_VAC_O_Trim.Location = New System.Drawing.Point(250, 180)
        Me.txbx_VAC_O_Trim.Name = "txbx_VAC_O_Trim"
        Me.txbx_VAC_O_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_VAC_O_Trim.TabIndex = 4
        '
        'lbl_CS_G_Trim
        '
        Me.lbl_CS_G_Trim.Location = New System.Drawing.Point(20, 223)
        Me.lbl_CS_G_Trim.Name = "lbl_CS_G_Trim"
        Me.lbl_CS_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_CS_G_Trim.Text = "CS G Trim"
        '
        'txbx_CS_G_Trim
        '
        Me.txbx_CS_G_Trim.Location = New System.Drawing.Point(250, 220)
        Me.txbx_CS_G_Trim.Name = "txbx_CS_G_Trim"
        Me.txbx_CS_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_CS_G_Trim.TabIndex = 5
        '
        'lbl_CS_G2_Trim
        '
        Me.lbl_CS_G2_Trim.Location = New System.Drawing.Point(20, 263)
        Me.lbl_CS_G2_Trim.Name = "lbl_CS_G2_Trim"
        Me.lbl_CS_G2_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_CS_G2_Trim.Text = "CS G2 Trim"
        '
        'txbx_CS_G2_Trim
        '
        Me.txbx_CS_G2_Trim.Location = New System.Drawing.Point(250, 260)
        Me.txbx_CS_G2_Trim.Name = "txbx_CS_G2_Trim"
        Me.txbx_CS_G2_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_CS_G2_Trim.TabIndex = 6
        '
        'lbl_CS_O_Trim
        '
        Me.lbl_CS_O_Trim.Location = New System.Drawing.Point(20, 303)
        Me.lbl_CS_O_Trim.Name = "lbl_CS_O_Trim"
        Me.lbl_CS_O_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_CS_O_Trim.Text = "CS O Trim"
        '
        'txbx_CS_O_Trim
        '
        Me.txbx_CS_O_Trim.Location = New System.Drawing.Point(250, 300)
        Me.txbx_CS_O_Trim.Name = "txbx_CS_O_Trim"
        Me.txbx_CS_O_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_CS_O_Trim.TabIndex = 7
        '
        'lbl_PIN_G_Trim
        '
        Me.lbl_PIN_G_Trim.Location = New System.Drawing.Point(500, 23)
        Me.lbl_PIN_G_Trim.Name = "lbl_PIN_G_Trim"
        Me.lbl_PIN_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_PIN_G_Trim.Text = "PIN G Trim"
        '
        'txbx_PIN_G_Trim
        '
        Me.txbx_PIN_G_Trim.Location = New System.Drawing.Point(730, 20)
        Me.txbx_PIN_G_Trim.Name = "txbx_PIN_G_Trim"
        Me.txbx_PIN_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_PIN_G_Trim.TabIndex = 8
        '
        'lbl_PIN_O_Trim
        '
        Me.lbl_PIN_O_Trim.Location = New System.Drawing.Point(500, 63)
        Me.lbl_PIN_O_Trim.Name = "lbl_PIN_O_Trim"
        Me.lbl_PIN_O_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_PIN_O_Trim.Text = "PIN O Trim"
        '
        'txbx_PIN_O_Trim
        '
        Me.txbx_PIN_O_Trim.Location = New System.Drawing.Point(730, 60)
        Me.txbx_PIN_O_Trim.Name = "txbx_PIN_O_Trim"
        Me.txbx_PIN_O_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_PIN_O_Trim.TabIndex = 9
        '
        'lbl_PIN2_G_Trim
        '
        Me.lbl_PIN2_G_Trim.Location = New System.Drawing.Point(500, 103)
        Me.lbl_PIN2_G_Trim.Name = "lbl_PIN2_G_Trim"
        Me.lbl_PIN2_G_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_PIN2_G_Trim.Text = "PIN2 G Trim"
        '
        'txbx_PIN2_G_Trim
        '
        Me.txbx_PIN2_G_Trim.Location = New System.Drawing.Point(730, 100)
        Me.txbx_PIN2_G_Trim.Name = "txbx_PIN2_G_Trim"
        Me.txbx_PIN2_G_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_PIN2_G_Trim.TabIndex = 10
        '
        'lbl_PIN2_O_Trim
        '
        Me.lbl_PIN2_O_Trim.Location = New System.Drawing.Point(500, 143)
        Me.lbl_PIN2_O_Trim.Name = "lbl_PIN2_O_Trim"
        Me.lbl_PIN2_O_Trim.Size = New System.Drawing.Size(220, 20)
        Me.lbl_PIN2_O_Trim.Text = "PIN2 O Trim"
        '
        'txbx_PIN2_O_Trim
        '
        Me.txbx_PIN2_O_Trim.Location = New System.Drawing.Point(730, 140)
        Me.txbx_PIN2_O_Trim.Name = "txbx_PIN2_O_Trim"
        Me.txbx_PIN2_O_Trim.Size = New System.Drawing.Size(120, 20)
        Me.txbx_PIN2_O_Trim.TabIndex = 11
        '
        'frm_Trim
        '
        Me.Controls.Add(Me.lbl_RTD_G_Trim)
        Me.Controls.Add(Me.txbx_RTD_G_Trim)
        Me.Controls.Add(Me.lbl_RTD_O_Trim)
        Me.Controls.Add(Me.txbx_RTD_O_Trim)
        Me.Controls.Add(Me.lbl_VFB_G_Trim)
        Me.Controls.Add(Me.txbx_VFB_G_Trim)
        Me.Controls.Add(Me.lbl_VAC_G_Trim)
        Me.Controls.Add(Me.txbx_VAC_G_Trim)
        Me.Controls.Add(Me.lbl_VAC_O_Trim)
        Me.Controls.Add(Me.txbx_VAC_O_Trim)
        Me.Controls.Add(Me.lbl_CS_G_Trim)
        Me.Controls.Add(Me.txbx_CS_G_Trim)
        Me.Controls.Add(Me.lbl_CS_G2_Trim)
        Me.Controls.Add(Me.txbx_CS_G2_Trim)
        Me.Controls.Add(Me.lbl_CS_O_Trim)
        Me.Controls.Add(Me.txbx_CS_O_Trim)
        Me.Controls.Add(Me.lbl_PIN_G_Trim)
        Me.Controls.Add(Me.txbx_PIN_G_Trim)
        Me.Controls.Add(Me.lbl_PIN_O_Trim)
        Me.Controls.Add(Me.txbx_PIN_O_Trim)
        Me.Controls.Add(Me.lbl_PIN2_G_Trim)
        Me.Controls.Add(Me.txbx_PIN2_G_Trim)
        Me.Controls.Add(Me.lbl_PIN2_O_Trim)
        Me.Controls.Add(Me.txbx_PIN2_O_Trim)
        Me.Name = "frm_Trim"
        Me.Text = "Trim Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_RTD_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_RTD_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RTD_O_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_RTD_O_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VFB_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_VFB_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VAC_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_VAC_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VAC_O_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_VAC_O_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CS_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_CS_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CS_G2_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_CS_G2_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CS_O_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_CS_O_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PIN_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_PIN_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PIN_O_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_PIN_O_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PIN2_G_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_PIN2_G_Trim As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PIN2_O_Trim As System.Windows.Forms.Label
    Friend WithEvents txbx_PIN2_O_Trim As System.Windows.Forms.TextBox
End Class
