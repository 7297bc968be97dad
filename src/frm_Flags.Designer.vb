<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Flags
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Flags))
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ckbx_F1 = New System.Windows.Forms.CheckBox()
        Me.cmb_F12 = New System.Windows.Forms.ComboBox()
        Me.cmb_F11 = New System.Windows.Forms.ComboBox()
        Me.cmb_F10 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ckbx_F2 = New System.Windows.Forms.CheckBox()
        Me.cmb_F22 = New System.Windows.Forms.ComboBox()
        Me.cmb_F21 = New System.Windows.Forms.ComboBox()
        Me.cmb_F20 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ckbx_F4 = New System.Windows.Forms.CheckBox()
        Me.cmb_F42 = New System.Windows.Forms.ComboBox()
        Me.cmb_F41 = New System.Windows.Forms.ComboBox()
        Me.cmb_F40 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ckbx_F3 = New System.Windows.Forms.CheckBox()
        Me.cmb_F32 = New System.Windows.Forms.ComboBox()
        Me.cmb_F31 = New System.Windows.Forms.ComboBox()
        Me.cmb_F30 = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ckbx_F8 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_F82 = New System.Windows.Forms.ComboBox()
        Me.cmb_F81 = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ckbx_F7 = New System.Windows.Forms.CheckBox()
        Me.cmb_F72 = New System.Windows.Forms.ComboBox()
        Me.cmb_F71 = New System.Windows.Forms.ComboBox()
        Me.cmb_F70 = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ckbx_F6 = New System.Windows.Forms.CheckBox()
        Me.cmb_F62 = New System.Windows.Forms.ComboBox()
        Me.cmb_F61 = New System.Windows.Forms.ComboBox()
        Me.cmb_F60 = New System.Windows.Forms.ComboBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ckbx_F5 = New System.Windows.Forms.CheckBox()
        Me.cmb_F52 = New System.Windows.Forms.ComboBox()
        Me.cmb_F51 = New System.Windows.Forms.ComboBox()
        Me.cmb_F50 = New System.Windows.Forms.ComboBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.ckbx_F103 = New System.Windows.Forms.CheckBox()
        Me.ckbx_F102 = New System.Windows.Forms.CheckBox()
        Me.ckbx_F101 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_F100 = New System.Windows.Forms.ComboBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.cmb_F90 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb_F92 = New System.Windows.Forms.ComboBox()
        Me.cmb_F91 = New System.Windows.Forms.ComboBox()
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_F80 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pctbx_OLP = New System.Windows.Forms.PictureBox()
        Me.pctbx_FastOVP = New System.Windows.Forms.PictureBox()
        Me.pctbx_FastOCP = New System.Windows.Forms.PictureBox()
        Me.cmb_F110 = New System.Windows.Forms.ComboBox()
        Me.cmb_F101 = New System.Windows.Forms.ComboBox()
        Me.cmb_F102 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.pctbx_OLP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctbx_FastOVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctbx_FastOCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.BackgroundImage = CType(resources.GetObject("btn_Close.BackgroundImage"), System.Drawing.Image)
        Me.btn_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Close.FlatAppearance.BorderSize = 0
        Me.btn_Close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Close.ForeColor = System.Drawing.Color.White
        Me.btn_Close.Location = New System.Drawing.Point(950, 13)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(33, 33)
        Me.btn_Close.TabIndex = 63
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(561, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Delay"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(185, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Response"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(634, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Retry"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(765, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 13)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Blank flag during Soft-Start"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ckbx_F1)
        Me.Panel1.Controls.Add(Me.cmb_F12)
        Me.Panel1.Controls.Add(Me.cmb_F11)
        Me.Panel1.Controls.Add(Me.cmb_F10)
        Me.Panel1.Location = New System.Drawing.Point(40, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(911, 30)
        Me.Panel1.TabIndex = 69
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "VOUT OV Fault"
        '
        'ckbx_F1
        '
        Me.ckbx_F1.AutoSize = True
        Me.ckbx_F1.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F1.Name = "ckbx_F1"
        Me.ckbx_F1.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F1.TabIndex = 8
        Me.ckbx_F1.UseVisualStyleBackColor = True
        '
        'cmb_F12
        '
        Me.cmb_F12.FormattingEnabled = True
        Me.cmb_F12.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F12.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F12.Name = "cmb_F12"
        Me.cmb_F12.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F12.TabIndex = 7
        '
        'cmb_F11
        '
        Me.cmb_F11.FormattingEnabled = True
        Me.cmb_F11.Items.AddRange(New Object() {"Immediately", "0 ns Debounce", "40 ns Debounce", "80 ns Debounce", "120 ns Debounce"})
        Me.cmb_F11.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F11.Name = "cmb_F11"
        Me.cmb_F11.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F11.TabIndex = 6
        '
        'cmb_F10
        '
        Me.cmb_F10.FormattingEnabled = True
        Me.cmb_F10.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F10.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F10.Name = "cmb_F10"
        Me.cmb_F10.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F10.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ckbx_F2)
        Me.Panel2.Controls.Add(Me.cmb_F22)
        Me.Panel2.Controls.Add(Me.cmb_F21)
        Me.Panel2.Controls.Add(Me.cmb_F20)
        Me.Panel2.Location = New System.Drawing.Point(40, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(911, 30)
        Me.Panel2.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "VOUT UV Fault"
        '
        'ckbx_F2
        '
        Me.ckbx_F2.AutoSize = True
        Me.ckbx_F2.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F2.Name = "ckbx_F2"
        Me.ckbx_F2.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F2.TabIndex = 8
        Me.ckbx_F2.UseVisualStyleBackColor = True
        '
        'cmb_F22
        '
        Me.cmb_F22.FormattingEnabled = True
        Me.cmb_F22.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F22.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F22.Name = "cmb_F22"
        Me.cmb_F22.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F22.TabIndex = 7
        '
        'cmb_F21
        '
        Me.cmb_F21.FormattingEnabled = True
        Me.cmb_F21.Items.AddRange(New Object() {"Immediately", "1.3 ms Debounce", "13 ms Debounce", "130 ms Debounce", "260 ms Debounce", "600 ms Debounce", "1.3 s Debounce", "2 s Debounce", "2.6 s Debounce"})
        Me.cmb_F21.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F21.Name = "cmb_F21"
        Me.cmb_F21.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F21.TabIndex = 6
        '
        'cmb_F20
        '
        Me.cmb_F20.FormattingEnabled = True
        Me.cmb_F20.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F20.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F20.Name = "cmb_F20"
        Me.cmb_F20.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F20.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.ckbx_F4)
        Me.Panel3.Controls.Add(Me.cmb_F42)
        Me.Panel3.Controls.Add(Me.cmb_F41)
        Me.Panel3.Controls.Add(Me.cmb_F40)
        Me.Panel3.Location = New System.Drawing.Point(40, 134)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(911, 30)
        Me.Panel3.TabIndex = 72
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "VIN OV Fault"
        '
        'ckbx_F4
        '
        Me.ckbx_F4.AutoSize = True
        Me.ckbx_F4.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F4.Name = "ckbx_F4"
        Me.ckbx_F4.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F4.TabIndex = 8
        Me.ckbx_F4.UseVisualStyleBackColor = True
        '
        'cmb_F42
        '
        Me.cmb_F42.FormattingEnabled = True
        Me.cmb_F42.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F42.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F42.Name = "cmb_F42"
        Me.cmb_F42.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F42.TabIndex = 7
        '
        'cmb_F41
        '
        Me.cmb_F41.FormattingEnabled = True
        Me.cmb_F41.Items.AddRange(New Object() {"After 2 ms Debounce", "Immediately"})
        Me.cmb_F41.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F41.Name = "cmb_F41"
        Me.cmb_F41.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F41.TabIndex = 6
        '
        'cmb_F40
        '
        Me.cmb_F40.FormattingEnabled = True
        Me.cmb_F40.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F40.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F40.Name = "cmb_F40"
        Me.cmb_F40.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F40.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.ckbx_F3)
        Me.Panel4.Controls.Add(Me.cmb_F32)
        Me.Panel4.Controls.Add(Me.cmb_F31)
        Me.Panel4.Controls.Add(Me.cmb_F30)
        Me.Panel4.Location = New System.Drawing.Point(40, 104)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(911, 30)
        Me.Panel4.TabIndex = 71
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "OT Fault"
        '
        'ckbx_F3
        '
        Me.ckbx_F3.AutoSize = True
        Me.ckbx_F3.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F3.Name = "ckbx_F3"
        Me.ckbx_F3.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F3.TabIndex = 8
        Me.ckbx_F3.UseVisualStyleBackColor = True
        '
        'cmb_F32
        '
        Me.cmb_F32.FormattingEnabled = True
        Me.cmb_F32.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F32.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F32.Name = "cmb_F32"
        Me.cmb_F32.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F32.TabIndex = 7
        '
        'cmb_F31
        '
        Me.cmb_F31.FormattingEnabled = True
        Me.cmb_F31.Items.AddRange(New Object() {"Immediately", "1.3 ms Debounce", "13 ms Debounce", "130 ms Debounce", "260 ms Debounce", "600 ms Debounce", "1.3 s Debounce", "2 s Debounce", "2.6 s Debounce"})
        Me.cmb_F31.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F31.Name = "cmb_F31"
        Me.cmb_F31.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F31.TabIndex = 6
        '
        'cmb_F30
        '
        Me.cmb_F30.FormattingEnabled = True
        Me.cmb_F30.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F30.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F30.Name = "cmb_F30"
        Me.cmb_F30.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F30.TabIndex = 5
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.ckbx_F8)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.cmb_F82)
        Me.Panel5.Controls.Add(Me.cmb_F81)
        Me.Panel5.Location = New System.Drawing.Point(40, 324)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(911, 30)
        Me.Panel5.TabIndex = 76
        '
        'ckbx_F8
        '
        Me.ckbx_F8.AutoSize = True
        Me.ckbx_F8.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F8.Name = "ckbx_F8"
        Me.ckbx_F8.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F8.TabIndex = 91
        Me.ckbx_F8.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Fast OVP"
        '
        'cmb_F82
        '
        Me.cmb_F82.FormattingEnabled = True
        Me.cmb_F82.Items.AddRange(New Object() {"10 us"})
        Me.cmb_F82.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F82.Name = "cmb_F82"
        Me.cmb_F82.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F82.TabIndex = 7
        '
        'cmb_F81
        '
        Me.cmb_F81.FormattingEnabled = True
        Me.cmb_F81.Items.AddRange(New Object() {"Ignore, Do nothing", "Shut-down and soft-start after ", "Immediate shut-down and wait for PSON", "Disable PWM until unlatched flag is cleared"})
        Me.cmb_F81.Location = New System.Drawing.Point(224, 5)
        Me.cmb_F81.Name = "cmb_F81"
        Me.cmb_F81.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F81.TabIndex = 6
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.ckbx_F7)
        Me.Panel6.Controls.Add(Me.cmb_F72)
        Me.Panel6.Controls.Add(Me.cmb_F71)
        Me.Panel6.Controls.Add(Me.cmb_F70)
        Me.Panel6.Location = New System.Drawing.Point(40, 294)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(911, 30)
        Me.Panel6.TabIndex = 75
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Fast OCP"
        '
        'ckbx_F7
        '
        Me.ckbx_F7.AutoSize = True
        Me.ckbx_F7.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F7.Name = "ckbx_F7"
        Me.ckbx_F7.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F7.TabIndex = 8
        Me.ckbx_F7.UseVisualStyleBackColor = True
        '
        'cmb_F72
        '
        Me.cmb_F72.FormattingEnabled = True
        Me.cmb_F72.Items.AddRange(New Object() {"40 ns", "80 ns", "120 ns", "160 ns", "200 ns", "400 ns", "600 ns", "800 ns"})
        Me.cmb_F72.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F72.Name = "cmb_F72"
        Me.cmb_F72.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F72.TabIndex = 7
        '
        'cmb_F71
        '
        Me.cmb_F71.FormattingEnabled = True
        Me.cmb_F71.Items.AddRange(New Object() {"Ignore, but terminate the PWM pulse", "Allow 1 time, then shut-down and soft-start", "Allow 2 times, then shut-down and soft-start", "Allow 4 times, then shut-down and soft-start", "Allow 8 times, then shut-down and soft-start", "Allow 1 time, then shut-down and wait for PSON", "Allow 2 times, then shut-down and wait for PSON", "Allow 4 times, then shut-down and wait for PSON", "Allow 8 times, then shut-down and wait for PSON", "Allow 1 time, then disable PWM and wait for flag to clear" & _
                    "", "Allow 2 times, then disable PWM and wait for flag to clear", "Allow 4 times, then disable PWM and wait for flag to clear", "Allow 8 times, then disable PWM and wait for flag to clear"})
        Me.cmb_F71.Location = New System.Drawing.Point(224, 5)
        Me.cmb_F71.Name = "cmb_F71"
        Me.cmb_F71.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F71.TabIndex = 6
        '
        'cmb_F70
        '
        Me.cmb_F70.FormattingEnabled = True
        Me.cmb_F70.Items.AddRange(New Object() {"40 ns", "80 ns", "120 ns", "240 ns"})
        Me.cmb_F70.Location = New System.Drawing.Point(150, 5)
        Me.cmb_F70.Name = "cmb_F70"
        Me.cmb_F70.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F70.TabIndex = 5
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.ckbx_F6)
        Me.Panel7.Controls.Add(Me.cmb_F62)
        Me.Panel7.Controls.Add(Me.cmb_F61)
        Me.Panel7.Controls.Add(Me.cmb_F60)
        Me.Panel7.Location = New System.Drawing.Point(40, 194)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(911, 30)
        Me.Panel7.TabIndex = 74
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "IIN OC Fault"
        '
        'ckbx_F6
        '
        Me.ckbx_F6.AutoSize = True
        Me.ckbx_F6.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F6.Name = "ckbx_F6"
        Me.ckbx_F6.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F6.TabIndex = 8
        Me.ckbx_F6.UseVisualStyleBackColor = True
        '
        'cmb_F62
        '
        Me.cmb_F62.FormattingEnabled = True
        Me.cmb_F62.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F62.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F62.Name = "cmb_F62"
        Me.cmb_F62.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F62.TabIndex = 7
        '
        'cmb_F61
        '
        Me.cmb_F61.FormattingEnabled = True
        Me.cmb_F61.Items.AddRange(New Object() {"After 100 ms Debounce", "Immediately"})
        Me.cmb_F61.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F61.Name = "cmb_F61"
        Me.cmb_F61.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F61.TabIndex = 6
        '
        'cmb_F60
        '
        Me.cmb_F60.FormattingEnabled = True
        Me.cmb_F60.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F60.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F60.Name = "cmb_F60"
        Me.cmb_F60.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F60.TabIndex = 5
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.ckbx_F5)
        Me.Panel8.Controls.Add(Me.cmb_F52)
        Me.Panel8.Controls.Add(Me.cmb_F51)
        Me.Panel8.Controls.Add(Me.cmb_F50)
        Me.Panel8.Location = New System.Drawing.Point(40, 164)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(911, 30)
        Me.Panel8.TabIndex = 73
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "VIN UV Fault"
        '
        'ckbx_F5
        '
        Me.ckbx_F5.AutoSize = True
        Me.ckbx_F5.Location = New System.Drawing.Point(730, 9)
        Me.ckbx_F5.Name = "ckbx_F5"
        Me.ckbx_F5.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_F5.TabIndex = 8
        Me.ckbx_F5.UseVisualStyleBackColor = True
        '
        'cmb_F52
        '
        Me.cmb_F52.FormattingEnabled = True
        Me.cmb_F52.Items.AddRange(New Object() {"Remain disabled, Only PSON can re-enable"})
        Me.cmb_F52.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F52.Name = "cmb_F52"
        Me.cmb_F52.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F52.TabIndex = 7
        '
        'cmb_F51
        '
        Me.cmb_F51.FormattingEnabled = True
        Me.cmb_F51.Items.AddRange(New Object() {"After 2 ms Debounce", "Immediately"})
        Me.cmb_F51.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F51.Name = "cmb_F51"
        Me.cmb_F51.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F51.TabIndex = 6
        '
        'cmb_F50
        '
        Me.cmb_F50.FormattingEnabled = True
        Me.cmb_F50.Items.AddRange(New Object() {"Ignore Flag Completely", "Disable Sync Rec", "Disable OrFET", "Disable Power Supply"})
        Me.cmb_F50.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F50.Name = "cmb_F50"
        Me.cmb_F50.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F50.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.ckbx_F103)
        Me.Panel12.Controls.Add(Me.ckbx_F102)
        Me.Panel12.Controls.Add(Me.ckbx_F101)
        Me.Panel12.Controls.Add(Me.Label16)
        Me.Panel12.Controls.Add(Me.cmb_F100)
        Me.Panel12.Location = New System.Drawing.Point(40, 411)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(911, 30)
        Me.Panel12.TabIndex = 78
        '
        'ckbx_F103
        '
        Me.ckbx_F103.AutoSize = True
        Me.ckbx_F103.Location = New System.Drawing.Point(455, 8)
        Me.ckbx_F103.Name = "ckbx_F103"
        Me.ckbx_F103.Size = New System.Drawing.Size(244, 17)
        Me.ckbx_F103.TabIndex = 12
        Me.ckbx_F103.Text = "Save first-flag id to EEPROM before shutdown"
        Me.ckbx_F103.UseVisualStyleBackColor = True
        '
        'ckbx_F102
        '
        Me.ckbx_F102.AutoSize = True
        Me.ckbx_F102.Location = New System.Drawing.Point(325, 8)
        Me.ckbx_F102.Name = "ckbx_F102"
        Me.ckbx_F102.Size = New System.Drawing.Size(109, 17)
        Me.ckbx_F102.TabIndex = 11
        Me.ckbx_F102.Text = "Reload EEPROM"
        Me.ckbx_F102.UseVisualStyleBackColor = True
        '
        'ckbx_F101
        '
        Me.ckbx_F101.AutoSize = True
        Me.ckbx_F101.Location = New System.Drawing.Point(225, 8)
        Me.ckbx_F101.Name = "ckbx_F101"
        Me.ckbx_F101.Size = New System.Drawing.Size(79, 17)
        Me.ckbx_F101.TabIndex = 10
        Me.ckbx_F101.Text = "Ignore Flag"
        Me.ckbx_F101.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "VDD OV"
        '
        'cmb_F100
        '
        Me.cmb_F100.FormattingEnabled = True
        Me.cmb_F100.Items.AddRange(New Object() {"660 us", "2.56 us"})
        Me.cmb_F100.Location = New System.Drawing.Point(150, 5)
        Me.cmb_F100.Name = "cmb_F100"
        Me.cmb_F100.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F100.TabIndex = 5
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.cmb_F90)
        Me.Panel13.Controls.Add(Me.Label17)
        Me.Panel13.Controls.Add(Me.cmb_F92)
        Me.Panel13.Controls.Add(Me.cmb_F91)
        Me.Panel13.Location = New System.Drawing.Point(40, 354)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(911, 30)
        Me.Panel13.TabIndex = 77
        '
        'cmb_F90
        '
        Me.cmb_F90.FormattingEnabled = True
        Me.cmb_F90.Items.AddRange(New Object() {"10 us"})
        Me.cmb_F90.Location = New System.Drawing.Point(150, 4)
        Me.cmb_F90.Name = "cmb_F90"
        Me.cmb_F90.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F90.TabIndex = 88
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "OLP Fault"
        '
        'cmb_F92
        '
        Me.cmb_F92.FormattingEnabled = True
        Me.cmb_F92.Items.AddRange(New Object() {"0 ns"})
        Me.cmb_F92.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F92.Name = "cmb_F92"
        Me.cmb_F92.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F92.TabIndex = 7
        '
        'cmb_F91
        '
        Me.cmb_F91.FormattingEnabled = True
        Me.cmb_F91.Items.AddRange(New Object() {"Ignore, Do nothing", "Shut-down and soft-start after ", "Immediate shut-down and wait for PSON", "Disable PWM until unlatched flag is cleared"})
        Me.cmb_F91.Location = New System.Drawing.Point(224, 5)
        Me.cmb_F91.Name = "cmb_F91"
        Me.cmb_F91.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F91.TabIndex = 6
        '
        'btn_Apply
        '
        Me.btn_Apply.BackColor = System.Drawing.Color.Transparent
        Me.btn_Apply.BackgroundImage = CType(resources.GetObject("btn_Apply.BackgroundImage"), System.Drawing.Image)
        Me.btn_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Apply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Apply.FlatAppearance.BorderSize = 0
        Me.btn_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Apply.ForeColor = System.Drawing.Color.White
        Me.btn_Apply.Location = New System.Drawing.Point(797, 459)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(116, 46)
        Me.btn_Apply.TabIndex = 83
        Me.btn_Apply.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(636, 278)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 86
        Me.Label13.Text = "Blanking"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(261, 278)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 13)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "Response"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(187, 278)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Debounce"
        '
        'cmb_F80
        '
        Me.cmb_F80.FormattingEnabled = True
        Me.cmb_F80.Items.AddRange(New Object() {"120 ns", "240 ns", "480 ns", "680 ns"})
        Me.cmb_F80.Location = New System.Drawing.Point(190, 328)
        Me.cmb_F80.Name = "cmb_F80"
        Me.cmb_F80.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F80.TabIndex = 87
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(262, 395)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(69, 13)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "Response"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(188, 395)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "Debounce"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 7000
        Me.ToolTip1.BackColor = System.Drawing.Color.DimGray
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 10
        '
        'pctbx_OLP
        '
        Me.pctbx_OLP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctbx_OLP.Image = CType(resources.GetObject("pctbx_OLP.Image"), System.Drawing.Image)
        Me.pctbx_OLP.Location = New System.Drawing.Point(17, 359)
        Me.pctbx_OLP.Name = "pctbx_OLP"
        Me.pctbx_OLP.Size = New System.Drawing.Size(20, 20)
        Me.pctbx_OLP.TabIndex = 90
        Me.pctbx_OLP.TabStop = False
        Me.pctbx_OLP.Visible = False
        '
        'pctbx_FastOVP
        '
        Me.pctbx_FastOVP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctbx_FastOVP.Image = CType(resources.GetObject("pctbx_FastOVP.Image"), System.Drawing.Image)
        Me.pctbx_FastOVP.Location = New System.Drawing.Point(17, 328)
        Me.pctbx_FastOVP.Name = "pctbx_FastOVP"
        Me.pctbx_FastOVP.Size = New System.Drawing.Size(20, 20)
        Me.pctbx_FastOVP.TabIndex = 91
        Me.pctbx_FastOVP.TabStop = False
        Me.pctbx_FastOVP.Visible = False
        '
        'pctbx_FastOCP
        '
        Me.pctbx_FastOCP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctbx_FastOCP.Image = CType(resources.GetObject("pctbx_FastOCP.Image"), System.Drawing.Image)
        Me.pctbx_FastOCP.Location = New System.Drawing.Point(17, 298)
        Me.pctbx_FastOCP.Name = "pctbx_FastOCP"
        Me.pctbx_FastOCP.Size = New System.Drawing.Size(20, 20)
        Me.pctbx_FastOCP.TabIndex = 92
        Me.pctbx_FastOCP.TabStop = False
        Me.pctbx_FastOCP.Visible = False
        '
        'cmb_F110
        '
        Me.cmb_F110.FormattingEnabled = True
        Me.cmb_F110.Items.AddRange(New Object() {"252 ms", "588 ms", "924 ms", "1260 ms", "1596 ms", "1932 ms", "2268 ms", "2604 ms"})
        Me.cmb_F110.Location = New System.Drawing.Point(524, 5)
        Me.cmb_F110.Name = "cmb_F110"
        Me.cmb_F110.Size = New System.Drawing.Size(64, 21)
        Me.cmb_F110.TabIndex = 5
        Me.cmb_F110.Visible = False
        '
        'cmb_F101
        '
        Me.cmb_F101.FormattingEnabled = True
        Me.cmb_F101.Items.AddRange(New Object() {"Shutdown immediately and retry", "Shutdown after debounce and retry", "Shutdown immediately and retry", "Disable Output"})
        Me.cmb_F101.Location = New System.Drawing.Point(147, 5)
        Me.cmb_F101.Name = "cmb_F101"
        Me.cmb_F101.Size = New System.Drawing.Size(365, 21)
        Me.cmb_F101.TabIndex = 6
        Me.cmb_F101.Visible = False
        '
        'cmb_F102
        '
        Me.cmb_F102.FormattingEnabled = True
        Me.cmb_F102.Items.AddRange(New Object() {"No Retries", "Retry 1 time", "Retry 2 times", "Retry 3 times", "Retry 4 times", "Retry 5 times", "Retry 6 times", "Retry Forver"})
        Me.cmb_F102.Location = New System.Drawing.Point(599, 5)
        Me.cmb_F102.Name = "cmb_F102"
        Me.cmb_F102.Size = New System.Drawing.Size(120, 21)
        Me.cmb_F102.TabIndex = 7
        Me.cmb_F102.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "OT Fault"
        Me.Label15.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.cmb_F102)
        Me.Panel9.Controls.Add(Me.cmb_F101)
        Me.Panel9.Controls.Add(Me.cmb_F110)
        Me.Panel9.Location = New System.Drawing.Point(40, 224)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(911, 30)
        Me.Panel9.TabIndex = 93
        Me.Panel9.Visible = False
        '
        'frm_Flags
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.pctbx_FastOCP)
        Me.Controls.Add(Me.pctbx_FastOVP)
        Me.Controls.Add(Me.pctbx_OLP)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmb_F80)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Apply)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Flags"
        Me.Text = "frm_Flags"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.pctbx_OLP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctbx_FastOVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctbx_FastOCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F22 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F21 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F20 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F4 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F42 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F41 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F40 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F3 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F32 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F31 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F30 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_F82 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmb_F100 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F81 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmb_F92 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F91 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F7 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F72 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F71 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F70 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F6 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F62 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F61 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F60 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F5 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_F52 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F51 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F50 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmb_F80 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ckbx_F103 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_F102 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_F101 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_F8 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pctbx_OLP As System.Windows.Forms.PictureBox
    Friend WithEvents pctbx_FastOVP As System.Windows.Forms.PictureBox
    Friend WithEvents pctbx_FastOCP As System.Windows.Forms.PictureBox
    Friend WithEvents cmb_F90 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F110 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F101 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_F102 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
End Class
