<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PWM48
    Inherits frm_PWM

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabPage48 = New System.Windows.Forms.TabPage()
        Me.ckbx_Freq_Dith = New System.Windows.Forms.CheckBox()
        Me.txbx_Freq_Dith_time = New System.Windows.Forms.TextBox()
        Me.lbl_Freq_Dith_time = New System.Windows.Forms.Label()
        Me.ckbx_Smart_Freq_E = New System.Windows.Forms.CheckBox()
        Me.txbx_Smart_Freq_T = New System.Windows.Forms.TextBox()
        Me.lbl_Smart_Freq_T = New System.Windows.Forms.Label()
        Me.txbx_Min_ON = New System.Windows.Forms.TextBox()
        Me.lbl_Min_ON = New System.Windows.Forms.Label()
        Me.txbx_Min_OFF = New System.Windows.Forms.TextBox()
        Me.lbl_Min_OFF = New System.Windows.Forms.Label()
        Me.ckbx_Ibal_Enable = New System.Windows.Forms.CheckBox()
        Me.txbx_Ibal_Gain = New System.Windows.Forms.TextBox()
        Me.lbl_Ibal_Gain = New System.Windows.Forms.Label()
        Me.ckbx_SyncE = New System.Windows.Forms.CheckBox()
        Me.txbx_SyncFreqDiv = New System.Windows.Forms.TextBox()
        Me.lbl_SyncFreqDiv = New System.Windows.Forms.Label()
        Me.txbx_SyncDel = New System.Windows.Forms.TextBox()
        Me.lbl_SyncDel = New System.Windows.Forms.Label()
        Me.TabPage48.SuspendLayout()
        Me.SuspendLayout()
        '
        'ckbx_Freq_Dith
        '
        Me.ckbx_Freq_Dith.Location = New System.Drawing.Point(20, 20)
        Me.ckbx_Freq_Dith.Name = "ckbx_Freq_Dith"
        Me.ckbx_Freq_Dith.Size = New System.Drawing.Size(280, 24)
        Me.ckbx_Freq_Dith.TabIndex = 0
        Me.ckbx_Freq_Dith.Text = "Frequency Dither"
        '
        'lbl_Freq_Dith_time
        '
        Me.lbl_Freq_Dith_time.Location = New System.Drawing.Point(20, 55)
        Me.lbl_Freq_Dith_time.Name = "lbl_Freq_Dith_time"
        Me.lbl_Freq_Dith_time.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Freq_Dith_time.Text = "Dither Time"
        '
        'txbx_Freq_Dith_time
        '
        Me.txbx_Freq_Dith_time.Location = New System.Drawing.Point(195, 52)
        Me.txbx_Freq_Dith_time.Name = "txbx_Freq_Dith_time"
        Me.txbx_Freq_Dith_time.Size = New System.Drawing.Size(100, 20)
        Me.txbx_Freq_Dith_time.TabIndex = 1
        '
        'ckbx_Smart_Freq_E
        '
        Me.ckbx_Smart_Freq_E.Location = New System.Drawing.Point(20, 84)
        Me.ckbx_Smart_Freq_E.Name = "ckbx_Smart_Freq_E"
        Me.ckbx_Smart_Freq_E.Size = New System.Drawing.Size(280, 24)
        Me.ckbx_Smart_Freq_E.TabIndex = 2
        Me.ckbx_Smart_Freq_E.Text = "Smart Frequency"
        '
        'lbl_Smart_Freq_T
        '
        Me.lbl_Smart_Freq_T.Location = New System.Drawing.Point(20, 119)
        Me.lbl_Smart_Freq_T.Name = "lbl_Smart_Freq_T"
        Me.lbl_Smart_Freq_T.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Smart_Freq_T.Text = "Smart Frequency Time"
        '
        'txbx_Smart_Freq_T
        '
        Me.txbx_Smart_Freq_T.Location = New System.Drawing.Point(195, 116)
        Me.txbx_Smart_Freq_T.Name = "txbx_Smart_Freq_T"
        Me.txbx_Smart_Freq_T.Size = New System.Drawing.Size(100, 20)
        Me.txbx_Smart_Freq_T.TabIndex = 3
        '
        'lbl_Min_ON
        '
        Me.lbl_Min_ON.Location = New System.Drawing.Point(20, 151)
        Me.lbl_Min_ON.Name = "lbl_Min_ON"
        Me.lbl_Min_ON.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Min_ON.Text = "Minimum ON"
        '
        'txbx_Min_ON
        '
        Me.txbx_Min_ON.Location = New System.Drawing.Point(195, 148)
        Me.txbx_Min_ON.Name = "txbx_Min_ON"
        Me.txbx_Min_ON.Size = New System.Drawing.Size(100, 20)
        Me.txbx_Min_ON.TabIndex = 4
        '
        'lbl_Min_OFF
        '
        Me.lbl_Min_OFF.Location = New System.Drawing.Point(20, 183)
        Me.lbl_Min_OFF.Name = "lbl_Min_OFF"
        Me.lbl_Min_OFF.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Min_OFF.Text = "Minimum OFF"
        '
        'txbx_Min_OFF
        '
        Me.txbx_Min_OFF.Location = New System.Drawing.Point(195, 180)
        Me.txbx_Min_OFF.Name = "txbx_Min_OFF"
        Me.txbx_Min_OFF.Size = New System.Drawing.Size(100, 20)
        Me.txbx_Min_OFF.TabIndex = 5
        '
        'ckbx_Ibal_Enable
        '
        Me.ckbx_Ibal_Enable.Location = New System.Drawing.Point(20, 212)
        Me.ckbx_Ibal_Enable.Name = "ckbx_Ibal_Enable"
        Me.ckbx_Ibal_Enable.Size = New System.Drawing.Size(280, 24)
        Me.ckbx_Ibal_Enable.TabIndex = 6
        Me.ckbx_Ibal_Enable.Text = "Current Balance"
        '
        'lbl_Ibal_Gain
        '
        Me.lbl_Ibal_Gain.Location = New System.Drawing.Point(20, 247)
        Me.lbl_Ibal_Gain.Name = "lbl_Ibal_Gain"
        Me.lbl_Ibal_Gain.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Ibal_Gain.Text = "Current Balance Gain"
        '
        'txbx_Ibal_Gain
        '
        Me.txbx_Ibal_Gain.Location = New System.Drawing.Point(195, 244)
        Me.txbx_Ibal_Gain.Name = "txbx_Ibal_Gain"
        Me.txbx_Ibal_Gain.Size = New System.Drawing.Size(100, 20)
        Me.txbx_Ibal_Gain.TabIndex = 7
        '
        'ckbx_SyncE
        '
        Me.ckbx_SyncE.Location = New System.Drawing.Point(20, 276)
        Me.ckbx_SyncE.Name = "ckbx_SyncE"
        Me.ckbx_SyncE.Size = New System.Drawing.Size(280, 24)
        Me.ckbx_SyncE.TabIndex = 8
        Me.ckbx_SyncE.Text = "Synchronisation"
        '
        'lbl_SyncFreqDiv
        '
        Me.lbl_SyncFreqDiv.Location = New System.Drawing.Point(20, 311)
        Me.lbl_SyncFreqDiv.Name = "lbl_SyncFreqDiv"
        Me.lbl_SyncFreqDiv.Size = New System.Drawing.Size(170, 20)
        Me.lbl_SyncFreqDiv.Text = "Sync Frequency Divider"
        '
        'txbx_SyncFreqDiv
        '
        Me.txbx_SyncFreqDiv.Location = New System.Drawing.Point(195, 308)
        Me.txbx_SyncFreqDiv.Name = "txbx_SyncFreqDiv"
        Me.txbx_SyncFreqDiv.Size = New System.Drawing.Size(100, 20)
        Me.txbx_SyncFreqDiv.TabIndex = 9
        '
        'lbl_SyncDel
        '
        Me.lbl_SyncDel.Location = New System.Drawing.Point(20, 343)
        Me.lbl_SyncDel.Name = "lbl_SyncDel"
        Me.lbl_SyncDel.Size = New System.Drawing.Size(170, 20)
        Me.lbl_SyncDel.Text = "Sync Delay (us)"
        '
        'txbx_SyncDel
        '
        Me.txbx_SyncDel.Location = New System.Drawing.Point(195, 340)
        Me.txbx_SyncDel.Name = "txbx_SyncDel"
        Me.txbx_SyncDel.Size = New System.Drawing.Size(100, 20)
        Me.txbx_SyncDel.TabIndex = 10
        '
        'TabPage48
        '
        Me.TabPage48.Controls.Add(Me.ckbx_Freq_Dith)
        Me.TabPage48.Controls.Add(Me.txbx_Freq_Dith_time)
        Me.TabPage48.Controls.Add(Me.lbl_Freq_Dith_time)
        Me.TabPage48.Controls.Add(Me.ckbx_Smart_Freq_E)
        Me.TabPage48.Controls.Add(Me.txbx_Smart_Freq_T)
        Me.TabPage48.Controls.Add(Me.lbl_Smart_Freq_T)
        Me.TabPage48.Controls.Add(Me.txbx_Min_ON)
        Me.TabPage48.Controls.Add(Me.lbl_Min_ON)
        Me.TabPage48.Controls.Add(Me.txbx_Min_OFF)
        Me.TabPage48.Controls.Add(Me.lbl_Min_OFF)
        Me.TabPage48.Controls.Add(Me.ckbx_Ibal_Enable)
        Me.TabPage48.Controls.Add(Me.txbx_Ibal_Gain)
        Me.TabPage48.Controls.Add(Me.lbl_Ibal_Gain)
        Me.TabPage48.Controls.Add(Me.ckbx_SyncE)
        Me.TabPage48.Controls.Add(Me.txbx_SyncFreqDiv)
        Me.TabPage48.Controls.Add(Me.lbl_SyncFreqDiv)
        Me.TabPage48.Controls.Add(Me.txbx_SyncDel)
        Me.TabPage48.Controls.Add(Me.lbl_SyncDel)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.Text = "ADP1048"
        Me.TabPage48.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage48)
        ' Mono keeps a tab that overflows its row in that row, so this header shows only its start
        ' there: its tooltip gives the whole of it.
        Me.TabPage48.ToolTipText = "ADP1048"
        Me.TabControl1.ShowToolTips = True
        Me.TabPage48.ResumeLayout(False)
        Me.TabPage48.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage48 As System.Windows.Forms.TabPage
    Friend WithEvents ckbx_Freq_Dith As System.Windows.Forms.CheckBox
    Friend WithEvents txbx_Freq_Dith_time As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Freq_Dith_time As System.Windows.Forms.Label
    Friend WithEvents ckbx_Smart_Freq_E As System.Windows.Forms.CheckBox
    Friend WithEvents txbx_Smart_Freq_T As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Smart_Freq_T As System.Windows.Forms.Label
    Friend WithEvents txbx_Min_ON As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Min_ON As System.Windows.Forms.Label
    Friend WithEvents txbx_Min_OFF As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Min_OFF As System.Windows.Forms.Label
    Friend WithEvents ckbx_Ibal_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents txbx_Ibal_Gain As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Ibal_Gain As System.Windows.Forms.Label
    Friend WithEvents ckbx_SyncE As System.Windows.Forms.CheckBox
    Friend WithEvents txbx_SyncFreqDiv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SyncFreqDiv As System.Windows.Forms.Label
    Friend WithEvents txbx_SyncDel As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SyncDel As System.Windows.Forms.Label
End Class
