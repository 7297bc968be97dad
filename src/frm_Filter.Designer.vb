<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Filter
    Inherits frm_Settings

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Filter_Freq_Current = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Current = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Current = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Current = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Freq_Current_Hi = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Current_Hi = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Current_Hi = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Current_Hi = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Freq_Current_LL = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Current_LL = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Current_LL = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Current_LL = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Freq_Current_Hi_LL = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Current_Hi_LL = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Current_Hi_LL = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Current_Hi_LL = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Freq_Voltage = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Voltage = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Voltage = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Voltage = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Freq_Voltage_Fast = New System.Windows.Forms.Label()
        Me.txbx_Filter_Freq_Voltage_Fast = New System.Windows.Forms.TextBox()
        Me.lbl_Filter_Gain_Voltage_Fast = New System.Windows.Forms.Label()
        Me.txbx_Filter_Gain_Voltage_Fast = New System.Windows.Forms.TextBox()
        Me.lbl_Fast_Loop_ED = New System.Windows.Forms.Label()
        Me.cmb_Fast_Loop_ED = New System.Windows.Forms.ComboBox()
        Me.lbl_Fast_Loop_Delay = New System.Windows.Forms.Label()
        Me.cmb_Fast_Loop_Delay = New System.Windows.Forms.ComboBox()
        Me.lbl_Fast_Loop_Thresh = New System.Windows.Forms.Label()
        Me.cmb_Fast_Loop_Thresh = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lbl_Filter_Freq_Current
        '
        Me.lbl_Filter_Freq_Current.Location = New System.Drawing.Point(20, 23)
        Me.lbl_Filter_Freq_Current.Name = "lbl_Filter_Freq_Current"
        Me.lbl_Filter_Freq_Current.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Current.Text = "Filter Freq Current"
        '
        'txbx_Filter_Freq_Current
        '
        Me.txbx_Filter_Freq_Current.Location = New System.Drawing.Point(250, 20)
        Me.txbx_Filter_Freq_Current.Name = "txbx_Filter_Freq_Current"
        Me.txbx_Filter_Freq_Current.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Current.TabIndex = 0
        '
        'lbl_Filter_Gain_Current
        '
        Me.lbl_Filter_Gain_Current.Location = New System.Drawing.Point(20, 63)
        Me.lbl_Filter_Gain_Current.Name = "lbl_Filter_Gain_Current"
        Me.lbl_Filter_Gain_Current.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Current.Text = "Filter Gain Current"
        '
        'txbx_Filter_Gain_Current
        '
        Me.txbx_Filter_Gain_Current.Location = New System.Drawing.Point(250, 60)
        Me.txbx_Filter_Gain_Current.Name = "txbx_Filter_Gain_Current"
        Me.txbx_Filter_Gain_Current.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Current.TabIndex = 1
        '
        'lbl_Filter_Freq_Current_Hi
        '
        Me.lbl_Filter_Freq_Current_Hi.Location = New System.Drawing.Point(20, 103)
        Me.lbl_Filter_Freq_Current_Hi.Name = "lbl_Filter_Freq_Current_Hi"
        Me.lbl_Filter_Freq_Current_Hi.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Current_Hi.Text = "Filter Freq Current Hi"
        '
        'txbx_Filter_Freq_Current_Hi
        '
        Me.txbx_Filter_Freq_Current_Hi.Location = New System.Drawing.Point(250, 100)
        Me.txbx_Filter_Freq_Current_Hi.Name = "txbx_Filter_Freq_Current_Hi"
        Me.txbx_Filter_Freq_Current_Hi.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Current_Hi.TabIndex = 2
        '
        'lbl_Filter_Gain_Current_Hi
        '
        Me.lbl_Filter_Gain_Current_Hi.Location = New System.Drawing.Point(20, 143)
        Me.lbl_Filter_Gain_Current_Hi.Name = "lbl_Filter_Gain_Current_Hi"
        Me.lbl_Filter_Gain_Current_Hi.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Current_Hi.Text = "Filter Gain Current Hi"
        '
        'txbx_Filter_Gain_Current_Hi
        '
        Me.txbx_Filter_Gain_Current_Hi.Location = New System.Drawing.Point(250, 140)
        Me.txbx_Filter_Gain_Current_Hi.Name = "txbx_Filter_Gain_Current_Hi"
        Me.txbx_Filter_Gain_Current_Hi.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Current_Hi.TabIndex = 3
        '
        'lbl_Filter_Freq_Current_LL
        '
        Me.lbl_Filter_Freq_Current_LL.Location = New System.Drawing.Point(20, 183)
        Me.lbl_Filter_Freq_Current_LL.Name = "lbl_Filter_Freq_Current_LL"
        Me.lbl_Filter_Freq_Current_LL.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Current_LL.Text = "Filter Freq Current LL"
        '
        'txbx_Filter_Freq_Current_LL
        '
        Me.txbx_Filter_Freq_Current_LL.Location = New System.Drawing.Point(250, 180)
        Me.txbx_Filter_Freq_Current_LL.Name = "txbx_Filter_Freq_Current_LL"
        Me.txbx_Filter_Freq_Current_LL.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Current_LL.TabIndex = 4
        '
        'lbl_Filter_Gain_Current_LL
        '
        Me.lbl_Filter_Gain_Current_LL.Location = New System.Drawing.Point(20, 223)
        Me.lbl_Filter_Gain_Current_LL.Name = "lbl_Filter_Gain_Current_LL"
        Me.lbl_Filter_Gain_Current_LL.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Current_LL.Text = "Filter Gain Current LL"
        '
        'txbx_Filter_Gain_Current_LL
        '
        Me.txbx_Filter_Gain_Current_LL.Location = New System.Drawing.Point(250, 220)
        Me.txbx_Filter_Gain_Current_LL.Name = "txbx_Filter_Gain_Current_LL"
        Me.txbx_Filter_Gain_Current_LL.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Current_LL.TabIndex = 5
        '
        'lbl_Filter_Freq_Current_Hi_LL
        '
        Me.lbl_Filter_Freq_Current_Hi_LL.Location = New System.Drawing.Point(20, 263)
        Me.lbl_Filter_Freq_Current_Hi_LL.Name = "lbl_Filter_Freq_Current_Hi_LL"
        Me.lbl_Filter_Freq_Current_Hi_LL.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Current_Hi_LL.Text = "Filter Freq Current Hi LL"
        '
        'txbx_Filter_Freq_Current_Hi_LL
        '
        Me.txbx_Filter_Freq_Current_Hi_LL.Location = New System.Drawing.Point(250, 260)
        Me.txbx_Filter_Freq_Current_Hi_LL.Name = "txbx_Filter_Freq_Current_Hi_LL"
        Me.txbx_Filter_Freq_Current_Hi_LL.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Current_Hi_LL.TabIndex = 6
        '
        'lbl_Filter_Gain_Current_Hi_LL
        '
        Me.lbl_Filter_Gain_Current_Hi_LL.Location = New System.Drawing.Point(20, 303)
        Me.lbl_Filter_Gain_Current_Hi_LL.Name = "lbl_Filter_Gain_Current_Hi_LL"
        Me.lbl_Filter_Gain_Current_Hi_LL.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Current_Hi_LL.Text = "Filter Gain Current Hi LL"
        '
        'txbx_Filter_Gain_Current_Hi_LL
        '
        Me.txbx_Filter_Gain_Current_Hi_LL.Location = New System.Drawing.Point(250, 300)
        Me.txbx_Filter_Gain_Current_Hi_LL.Name = "txbx_Filter_Gain_Current_Hi_LL"
        Me.txbx_Filter_Gain_Current_Hi_LL.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Current_Hi_LL.TabIndex = 7
        '
        'lbl_Filter_Freq_Voltage
        '
        Me.lbl_Filter_Freq_Voltage.Location = New System.Drawing.Point(500, 23)
        Me.lbl_Filter_Freq_Voltage.Name = "lbl_Filter_Freq_Voltage"
        Me.lbl_Filter_Freq_Voltage.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Voltage.Text = "Filter Freq Voltage"
        '
        'txbx_Filter_Freq_Voltage
        '
        Me.txbx_Filter_Freq_Voltage.Location = New System.Drawing.Point(730, 20)
        Me.txbx_Filter_Freq_Voltage.Name = "txbx_Filter_Freq_Voltage"
        Me.txbx_Filter_Freq_Voltage.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Voltage.TabIndex = 8
        '
        'lbl_Filter_Gain_Voltage
        '
        Me.lbl_Filter_Gain_Voltage.Location = New System.Drawing.Point(500, 63)
        Me.lbl_Filter_Gain_Voltage.Name = "lbl_Filter_Gain_Voltage"
        Me.lbl_Filter_Gain_Voltage.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Voltage.Text = "Filter Gain Voltage"
        '
        'txbx_Filter_Gain_Voltage
        '
        Me.txbx_Filter_Gain_Voltage.Location = New System.Drawing.Point(730, 60)
        Me.txbx_Filter_Gain_Voltage.Name = "txbx_Filter_Gain_Voltage"
        Me.txbx_Filter_Gain_Voltage.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Voltage.TabIndex = 9
        '
        'lbl_Filter_Freq_Voltage_Fast
        '
        Me.lbl_Filter_Freq_Voltage_Fast.Location = New System.Drawing.Point(500, 103)
        Me.lbl_Filter_Freq_Voltage_Fast.Name = "lbl_Filter_Freq_Voltage_Fast"
        Me.lbl_Filter_Freq_Voltage_Fast.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Freq_Voltage_Fast.Text = "Filter Freq Voltage Fast"
        '
        'txbx_Filter_Freq_Voltage_Fast
        '
        Me.txbx_Filter_Freq_Voltage_Fast.Location = New System.Drawing.Point(730, 100)
        Me.txbx_Filter_Freq_Voltage_Fast.Name = "txbx_Filter_Freq_Voltage_Fast"
        Me.txbx_Filter_Freq_Voltage_Fast.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Freq_Voltage_Fast.TabIndex = 10
        '
        'lbl_Filter_Gain_Voltage_Fast
        '
        Me.lbl_Filter_Gain_Voltage_Fast.Location = New System.Drawing.Point(500, 143)
        Me.lbl_Filter_Gain_Voltage_Fast.Name = "lbl_Filter_Gain_Voltage_Fast"
        Me.lbl_Filter_Gain_Voltage_Fast.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Filter_Gain_Voltage_Fast.Text = "Filter Gain Voltage Fast"
        '
        'txbx_Filter_Gain_Voltage_Fast
        '
        Me.txbx_Filter_Gain_Voltage_Fast.Location = New System.Drawing.Point(730, 140)
        Me.txbx_Filter_Gain_Voltage_Fast.Name = "txbx_Filter_Gain_Voltage_Fast"
        Me.txbx_Filter_Gain_Voltage_Fast.Size = New System.Drawing.Size(120, 20)
        Me.txbx_Filter_Gain_Voltage_Fast.TabIndex = 11
        '
        'lbl_Fast_Loop_ED
        '
        Me.lbl_Fast_Loop_ED.Location = New System.Drawing.Point(500, 183)
        Me.lbl_Fast_Loop_ED.Name = "lbl_Fast_Loop_ED"
        Me.lbl_Fast_Loop_ED.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Fast_Loop_ED.Text = "Fast Loop ED"
        '
        'cmb_Fast_Loop_ED
        '
        Me.cmb_Fast_Loop_ED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Fast_Loop_ED.Items.AddRange(New Object() {"0", "1"})
        Me.cmb_Fast_Loop_ED.Location = New System.Drawing.Point(730, 180)
        Me.cmb_Fast_Loop_ED.Name = "cmb_Fast_Loop_ED"
        Me.cmb_Fast_Loop_ED.Size = New System.Drawing.Size(120, 20)
        Me.cmb_Fast_Loop_ED.TabIndex = 12
        '
        'lbl_Fast_Loop_Delay
        '
        Me.lbl_Fast_Loop_Delay.Location = New System.Drawing.Point(500, 223)
        Me.lbl_Fast_Loop_Delay.Name = "lbl_Fast_Loop_Delay"
        Me.lbl_Fast_Loop_Delay.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Fast_Loop_Delay.Text = "Fast Loop Delay"
        '
        'cmb_Fast_Loop_Delay
        '
        Me.cmb_Fast_Loop_Delay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Fast_Loop_Delay.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cmb_Fast_Loop_Delay.Location = New System.Drawing.Point(730, 220)
        Me.cmb_Fast_Loop_Delay.Name = "cmb_Fast_Loop_Delay"
        Me.cmb_Fast_Loop_Delay.Size = New System.Drawing.Size(120, 20)
        Me.cmb_Fast_Loop_Delay.TabIndex = 13
        '
        'lbl_Fast_Loop_Thresh
        '
        Me.lbl_Fast_Loop_Thresh.Location = New System.Drawing.Point(500, 263)
        Me.lbl_Fast_Loop_Thresh.Name = "lbl_Fast_Loop_Thresh"
        Me.lbl_Fast_Loop_Thresh.Size = New System.Drawing.Size(220, 20)
        Me.lbl_Fast_Loop_Thresh.Text = "Fast Loop Thresh"
        '
        'cmb_Fast_Loop_Thresh
        '
        Me.cmb_Fast_Loop_Thresh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Fast_Loop_Thresh.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmb_Fast_Loop_Thresh.Location = New System.Drawing.Point(730, 260)
        Me.cmb_Fast_Loop_Thresh.Name = "cmb_Fast_Loop_Thresh"
        Me.cmb_Fast_Loop_Thresh.Size = New System.Drawing.Size(120, 20)
        Me.cmb_Fast_Loop_Thresh.TabIndex = 14
        '
        'frm_Filter
        '
        Me.Controls.Add(Me.lbl_Filter_Freq_Current)
        Me.Controls.Add(Me.txbx_Filter_Freq_Current)
        Me.Controls.Add(Me.lbl_Filter_Gain_Current)
        Me.Controls.Add(Me.txbx_Filter_Gain_Current)
        Me.Controls.Add(Me.lbl_Filter_Freq_Current_Hi)
        Me.Controls.Add(Me.txbx_Filter_Freq_Current_Hi)
        Me.Controls.Add(Me.lbl_Filter_Gain_Current_Hi)
        Me.Controls.Add(Me.txbx_Filter_Gain_Current_Hi)
        Me.Controls.Add(Me.lbl_Filter_Freq_Current_LL)
        Me.Controls.Add(Me.txbx_Filter_Freq_Current_LL)
        Me.Controls.Add(Me.lbl_Filter_Gain_Current_LL)
        Me.Controls.Add(Me.txbx_Filter_Gain_Current_LL)
        Me.Controls.Add(Me.lbl_Filter_Freq_Current_Hi_LL)
        Me.Controls.Add(Me.txbx_Filter_Freq_Current_Hi_LL)
        Me.Controls.Add(Me.lbl_Filter_Gain_Current_Hi_LL)
        Me.Controls.Add(Me.txbx_Filter_Gain_Current_Hi_LL)
        Me.Controls.Add(Me.lbl_Filter_Freq_Voltage)
        Me.Controls.Add(Me.txbx_Filter_Freq_Voltage)
        Me.Controls.Add(Me.lbl_Filter_Gain_Voltage)
        Me.Controls.Add(Me.txbx_Filter_Gain_Voltage)
        Me.Controls.Add(Me.lbl_Filter_Freq_Voltage_Fast)
        Me.Controls.Add(Me.txbx_Filter_Freq_Voltage_Fast)
        Me.Controls.Add(Me.lbl_Filter_Gain_Voltage_Fast)
        Me.Controls.Add(Me.txbx_Filter_Gain_Voltage_Fast)
        Me.Controls.Add(Me.lbl_Fast_Loop_ED)
        Me.Controls.Add(Me.cmb_Fast_Loop_ED)
        Me.Controls.Add(Me.lbl_Fast_Loop_Delay)
        Me.Controls.Add(Me.cmb_Fast_Loop_Delay)
        Me.Controls.Add(Me.lbl_Fast_Loop_Thresh)
        Me.Controls.Add(Me.cmb_Fast_Loop_Thresh)
        Me.Name = "frm_Filter"
        Me.Text = "Filter Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Filter_Freq_Current As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Current As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Current As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Current As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Freq_Current_Hi As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Current_Hi As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Current_Hi As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Current_Hi As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Freq_Current_LL As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Current_LL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Current_LL As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Current_LL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Freq_Current_Hi_LL As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Current_Hi_LL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Current_Hi_LL As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Current_Hi_LL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Freq_Voltage As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Voltage As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Voltage As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Voltage As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Freq_Voltage_Fast As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Freq_Voltage_Fast As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Filter_Gain_Voltage_Fast As System.Windows.Forms.Label
    Friend WithEvents txbx_Filter_Gain_Voltage_Fast As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Fast_Loop_ED As System.Windows.Forms.Label
    Friend WithEvents cmb_Fast_Loop_ED As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Fast_Loop_Delay As System.Windows.Forms.Label
    Friend WithEvents cmb_Fast_Loop_Delay As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Fast_Loop_Thresh As System.Windows.Forms.Label
    Friend WithEvents cmb_Fast_Loop_Thresh As System.Windows.Forms.ComboBox
End Class
