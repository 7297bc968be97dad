<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Temp
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_OT_FAULT = New System.Windows.Forms.Label()
        Me.txbx_OT_FAULT = New System.Windows.Forms.TextBox()
        Me.lbl_OT_WARN = New System.Windows.Forms.Label()
        Me.txbx_OT_WARN = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_OT_FAULT
        '
        Me.lbl_OT_FAULT.Location = New System.Drawing.Point(20, 23)
        Me.lbl_OT_FAULT.Name = "lbl_OT_FAULT"
        Me.lbl_OT_FAULT.Size = New System.Drawing.Size(220, 20)
        Me.lbl_OT_FAULT.Text = "OT FAULT"
        '
        'txbx_OT_FAULT
        '
        Me.txbx_OT_FAULT.Location = New System.Drawing.Point(250, 20)
        Me.txbx_OT_FAULT.Name = "txbx_OT_FAULT"
        Me.txbx_OT_FAULT.Size = New System.Drawing.Size(120, 20)
        Me.txbx_OT_FAULT.TabIndex = 0
        '
        'lbl_OT_WARN
        '
        Me.lbl_OT_WARN.Location = New System.Drawing.Point(20, 63)
        Me.lbl_OT_WARN.Name = "lbl_OT_WARN"
        Me.lbl_OT_WARN.Size = New System.Drawing.Size(220, 20)
        Me.lbl_OT_WARN.Text = "OT WARN"
        '
        'txbx_OT_WARN
        '
        Me.txbx_OT_WARN.Location = New System.Drawing.Point(250, 60)
        Me.txbx_OT_WARN.Name = "txbx_OT_WARN"
        Me.txbx_OT_WARN.Size = New System.Drawing.Size(120, 20)
        Me.txbx_OT_WARN.TabIndex = 1
        '
        'frm_Temp
        '
        Me.Controls.Add(Me.lbl_OT_FAULT)
        Me.Controls.Add(Me.txbx_OT_FAULT)
        Me.Controls.Add(Me.lbl_OT_WARN)
        Me.Controls.Add(Me.txbx_OT_WARN)
        Me.Name = "frm_Temp"
        Me.Text = "Temperature Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_OT_FAULT As System.Windows.Forms.Label
    Friend WithEvents txbx_OT_FAULT As System.Windows.Forms.TextBox
    Friend WithEvents lbl_OT_WARN As System.Windows.Forms.Label
    Friend WithEvents txbx_OT_WARN As System.Windows.Forms.TextBox
End Class
