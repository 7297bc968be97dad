<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SS
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_SS_Start = New System.Windows.Forms.Label()
        Me.cmb_SS_Start = New System.Windows.Forms.ComboBox()
        Me.lbl_SS_Time = New System.Windows.Forms.Label()
        Me.cmb_SS_Time = New System.Windows.Forms.ComboBox()
        Me.lbl_INR_Start = New System.Windows.Forms.Label()
        Me.cmb_INR_Start = New System.Windows.Forms.ComboBox()
        Me.lbl_SS_Loop = New System.Windows.Forms.Label()
        Me.cmb_SS_Loop = New System.Windows.Forms.ComboBox()
        Me.lbl_AC_Loss = New System.Windows.Forms.Label()
        Me.cmb_AC_Loss = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lbl_SS_Start
        '
        Me.lbl_SS_Start.Location = New System.Drawing.Point(20, 23)
        Me.lbl_SS_Start.Name = "lbl_SS_Start"
        Me.lbl_SS_Start.Size = New System.Drawing.Size(220, 20)
        Me.lbl_SS_Start.Text = "SS Start"
        '
        'cmb_SS_Start
        '
        Me.cmb_SS_Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SS_Start.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cmb_SS_Start.Location = New System.Drawing.Point(250, 20)
        Me.cmb_SS_Start.Name = "cmb_SS_Start"
        Me.cmb_SS_Start.Size = New System.Drawing.Size(120, 20)
        Me.cmb_SS_Start.TabIndex = 0
        '
        'lbl_SS_Time
        '
        Me.lbl_SS_Time.Location = New System.Drawing.Point(20, 63)
        Me.lbl_SS_Time.Name = "lbl_SS_Time"
        Me.lbl_SS_Time.Size = New System.Drawing.Size(220, 20)
        Me.lbl_SS_Time.Text = "SS Time"
        '
        'cmb_SS_Time
        '
        Me.cmb_SS_Time.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SS_Time.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cmb_SS_Time.Location = New System.Drawing.Point(250, 60)
        Me.cmb_SS_Time.Name = "cmb_SS_Time"
        Me.cmb_SS_Time.Size = New System.Drawing.Size(120, 20)
        Me.cmb_SS_Time.TabIndex = 1
        '
        'lbl_INR_Start
        '
        Me.lbl_INR_Start.Location = New System.Drawing.Point(20, 103)
        Me.lbl_INR_Start.Name = "lbl_INR_Start"
        Me.lbl_INR_Start.Size = New System.Drawing.Size(220, 20)
        Me.lbl_INR_Start.Text = "INR Start"
        '
        'cmb_INR_Start
        '
        Me.cmb_INR_Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_INR_Start.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cmb_INR_Start.Location = New System.Drawing.Point(250, 100)
        Me.cmb_INR_Start.Name = "cmb_INR_Start"
        Me.cmb_INR_Start.Size = New System.Drawing.Size(120, 20)
        Me.cmb_INR_Start.TabIndex = 2
        '
        'lbl_SS_Loop
        '
        Me.lbl_SS_Loop.Location = New System.Drawing.Point(20, 143)
        Me.lbl_SS_Loop.Name = "lbl_SS_Loop"
        Me.lbl_SS_Loop.Size = New System.Drawing.Size(220, 20)
        Me.lbl_SS_Loop.Text = "SS Loop"
        '
        'cmb_SS_Loop
        '
        Me.cmb_SS_Loop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SS_Loop.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_SS_Loop.Location = New System.Drawing.Point(250, 140)
        Me.cmb_SS_Loop.Name = "cmb_SS_Loop"
        Me.cmb_SS_Loop.Size = New System.Drawing.Size(120, 20)
        Me.cmb_SS_Loop.TabIndex = 3
        '
        'lbl_AC_Loss
        '
        Me.lbl_AC_Loss.Location = New System.Drawing.Point(20, 183)
        Me.lbl_AC_Loss.Name = "lbl_AC_Loss"
        Me.lbl_AC_Loss.Size = New System.Drawing.Size(220, 20)
        Me.lbl_AC_Loss.Text = "AC Loss"
        '
        'cmb_AC_Loss
        '
        Me.cmb_AC_Loss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_AC_Loss.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmb_AC_Loss.Location = New System.Drawing.Point(250, 180)
        Me.cmb_AC_Loss.Name = "cmb_AC_Loss"
        Me.cmb_AC_Loss.Size = New System.Drawing.Size(120, 20)
        Me.cmb_AC_Loss.TabIndex = 4
        '
        'frm_SS
        '
        Me.Controls.Add(Me.lbl_SS_Start)
        Me.Controls.Add(Me.cmb_SS_Start)
        Me.Controls.Add(Me.lbl_SS_Time)
        Me.Controls.Add(Me.cmb_SS_Time)
        Me.Controls.Add(Me.lbl_INR_Start)
        Me.Controls.Add(Me.cmb_INR_Start)
        Me.Controls.Add(Me.lbl_SS_Loop)
        Me.Controls.Add(Me.cmb_SS_Loop)
        Me.Controls.Add(Me.lbl_AC_Loss)
        Me.Controls.Add(Me.cmb_AC_Loss)
        Me.Name = "frm_SS"
        Me.Text = "Soft Start Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_SS_Start As System.Windows.Forms.Label
    Friend WithEvents cmb_SS_Start As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_SS_Time As System.Windows.Forms.Label
    Friend WithEvents cmb_SS_Time As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_INR_Start As System.Windows.Forms.Label
    Friend WithEvents cmb_INR_Start As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_SS_Loop As System.Windows.Forms.Label
    Friend WithEvents cmb_SS_Loop As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_AC_Loss As System.Windows.Forms.Label
    Friend WithEvents cmb_AC_Loss As System.Windows.Forms.ComboBox
End Class
