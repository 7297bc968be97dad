Partial Class frm_PWM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PWM))
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.swf_OUTA = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.swf_OUTB = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ckbx_DA = New System.Windows.Forms.CheckBox()
        Me.ckbx_DB = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_AR = New System.Windows.Forms.Label()
        Me.lbl_AF = New System.Windows.Forms.Label()
        Me.lbl_BF = New System.Windows.Forms.Label()
        Me.lbl_BR = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl_SF = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.lbl_AXDF = New System.Windows.Forms.Label()
        Me.cmb_AXDF = New System.Windows.Forms.ComboBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.lbl_AXDR = New System.Windows.Forms.Label()
        Me.cmb_AXDR = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lbl_2DF = New System.Windows.Forms.Label()
        Me.cmb_2DF = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.lbl_2DR = New System.Windows.Forms.Label()
        Me.cmb_2DR = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.lbl_1DF = New System.Windows.Forms.Label()
        Me.cmb_1DF = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lbl_1DR = New System.Windows.Forms.Label()
        Me.cmb_1DR = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lbl_DDF = New System.Windows.Forms.Label()
        Me.cmb_DDF = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.lbl_DDR = New System.Windows.Forms.Label()
        Me.cmb_DDR = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbl_CDF = New System.Windows.Forms.Label()
        Me.cmb_CDF = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.lbl_CDR = New System.Windows.Forms.Label()
        Me.cmb_CDR = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lbl_BDF = New System.Windows.Forms.Label()
        Me.cmb_BDF = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lbl_BDR = New System.Windows.Forms.Label()
        Me.cmb_BDR = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb_DTThresh = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lbl_ADF = New System.Windows.Forms.Label()
        Me.cmb_ADF = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lbl_ADR = New System.Windows.Forms.Label()
        Me.cmb_ADR = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.lbl_deltaT = New System.Windows.Forms.Label()
        Me.cmb_DeltaT2 = New System.Windows.Forms.ComboBox()
        Me.cmb_DeltaT1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.cmb_Freq = New System.Windows.Forms.ComboBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.cmb_ModL = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmb_ModH = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ckbx_AXTFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_AXTFM = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ckbx_AXTRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_AXTRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ckbx_2TFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_2TFM = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ckbx_2TRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_2TRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ckbx_1TFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_1TFM = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ckbx_1TRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_1TRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ckbx_DTFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_DTFM = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ckbx_DTRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_DTRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ckbx_CTFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_CTFM = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ckbx_CTRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_CTRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ckbx_BTFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_BTFM = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ckbx_BTRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_BTRM = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckbx_ATFMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_ATFM = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ckbx_ATRMN = New System.Windows.Forms.CheckBox()
        Me.ckbx_ATRM = New System.Windows.Forms.CheckBox()
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.btn_Reset = New System.Windows.Forms.Button()
        Me.btn_PSON = New System.Windows.Forms.Button()
        CType(Me.swf_OUTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swf_OUTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.btn_Close.Location = New System.Drawing.Point(953, 11)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(31, 31)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'swf_OUTA
        '
        Me.swf_OUTA.Enabled = True
        Me.swf_OUTA.Location = New System.Drawing.Point(73, 22)
        Me.swf_OUTA.Name = "swf_OUTA"
        Me.swf_OUTA.OcxState = CType(resources.GetObject("swf_OUTA.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swf_OUTA.Size = New System.Drawing.Size(466, 60)
        Me.swf_OUTA.TabIndex = 5
        '
        'swf_OUTB
        '
        Me.swf_OUTB.Enabled = True
        Me.swf_OUTB.Location = New System.Drawing.Point(73, 84)
        Me.swf_OUTB.Name = "swf_OUTB"
        Me.swf_OUTB.OcxState = CType(resources.GetObject("swf_OUTB.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swf_OUTB.Size = New System.Drawing.Size(466, 60)
        Me.swf_OUTB.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(23, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "OUTA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(23, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "OUTB"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(68, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "TR"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(68, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "TF"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(67, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Disable"
        '
        'ckbx_DA
        '
        Me.ckbx_DA.AutoSize = True
        Me.ckbx_DA.BackColor = System.Drawing.Color.Transparent
        Me.ckbx_DA.Location = New System.Drawing.Point(111, 25)
        Me.ckbx_DA.Name = "ckbx_DA"
        Me.ckbx_DA.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_DA.TabIndex = 22
        Me.ckbx_DA.UseVisualStyleBackColor = False
        '
        'ckbx_DB
        '
        Me.ckbx_DB.AutoSize = True
        Me.ckbx_DB.BackColor = System.Drawing.Color.Transparent
        Me.ckbx_DB.Location = New System.Drawing.Point(111, 87)
        Me.ckbx_DB.Name = "ckbx_DB"
        Me.ckbx_DB.Size = New System.Drawing.Size(15, 14)
        Me.ckbx_DB.TabIndex = 26
        Me.ckbx_DB.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(67, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 12)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Disable"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(68, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "TF"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(68, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "TR"
        '
        'lbl_AR
        '
        Me.lbl_AR.AutoSize = True
        Me.lbl_AR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_AR.Location = New System.Drawing.Point(541, 44)
        Me.lbl_AR.Name = "lbl_AR"
        Me.lbl_AR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_AR.TabIndex = 47
        Me.lbl_AR.Text = "TR = 30.45 us"
        '
        'lbl_AF
        '
        Me.lbl_AF.AutoSize = True
        Me.lbl_AF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_AF.Location = New System.Drawing.Point(541, 58)
        Me.lbl_AF.Name = "lbl_AF"
        Me.lbl_AF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_AF.TabIndex = 48
        Me.lbl_AF.Text = "TF = 47.45 us"
        '
        'lbl_BF
        '
        Me.lbl_BF.AutoSize = True
        Me.lbl_BF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_BF.Location = New System.Drawing.Point(540, 120)
        Me.lbl_BF.Name = "lbl_BF"
        Me.lbl_BF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_BF.TabIndex = 50
        Me.lbl_BF.Text = "TF = 47.45 us"
        '
        'lbl_BR
        '
        Me.lbl_BR.AutoSize = True
        Me.lbl_BR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_BR.Location = New System.Drawing.Point(540, 106)
        Me.lbl_BR.Name = "lbl_BR"
        Me.lbl_BR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_BR.TabIndex = 49
        Me.lbl_BR.Text = "TR = 30.45 us"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(125, 134)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(11, 12)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "0"
        '
        'lbl_SF
        '
        Me.lbl_SF.AutoSize = True
        Me.lbl_SF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_SF.Location = New System.Drawing.Point(306, 134)
        Me.lbl_SF.Name = "lbl_SF"
        Me.lbl_SF.Size = New System.Drawing.Size(54, 12)
        Me.lbl_SF.TabIndex = 63
        Me.lbl_SF.Text = "57.896 us"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(312, 432)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Adaptive Dead Time"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label104)
        Me.GroupBox15.Controls.Add(Me.Label98)
        Me.GroupBox15.Controls.Add(Me.lbl_AXDF)
        Me.GroupBox15.Controls.Add(Me.cmb_AXDF)
        Me.GroupBox15.Controls.Add(Me.Label100)
        Me.GroupBox15.Controls.Add(Me.Label101)
        Me.GroupBox15.Controls.Add(Me.lbl_AXDR)
        Me.GroupBox15.Controls.Add(Me.cmb_AXDR)
        Me.GroupBox15.Controls.Add(Me.Label103)
        Me.GroupBox15.Location = New System.Drawing.Point(5, 370)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox15.TabIndex = 49
        Me.GroupBox15.TabStop = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Green
        Me.Label104.Location = New System.Drawing.Point(10, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(32, 13)
        Me.Label104.TabIndex = 54
        Me.Label104.Text = "AUX"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(271, 17)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(17, 12)
        Me.Label98.TabIndex = 53
        Me.Label98.Text = "ns"
        '
        'lbl_AXDF
        '
        Me.lbl_AXDF.AutoSize = True
        Me.lbl_AXDF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AXDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_AXDF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_AXDF.Name = "lbl_AXDF"
        Me.lbl_AXDF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_AXDF.TabIndex = 52
        Me.lbl_AXDF.Text = "TF = 30.45 us"
        '
        'cmb_AXDF
        '
        Me.cmb_AXDF.FormattingEnabled = True
        Me.cmb_AXDF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_AXDF.Name = "cmb_AXDF"
        Me.cmb_AXDF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_AXDF.TabIndex = 51
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(189, 17)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(32, 12)
        Me.Label100.TabIndex = 50
        Me.Label100.Text = "DF = "
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(148, 17)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(17, 12)
        Me.Label101.TabIndex = 49
        Me.Label101.Text = "ns"
        '
        'lbl_AXDR
        '
        Me.lbl_AXDR.AutoSize = True
        Me.lbl_AXDR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AXDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_AXDR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_AXDR.Name = "lbl_AXDR"
        Me.lbl_AXDR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_AXDR.TabIndex = 48
        Me.lbl_AXDR.Text = "TR = 30.45 us"
        '
        'cmb_AXDR
        '
        Me.cmb_AXDR.FormattingEnabled = True
        Me.cmb_AXDR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_AXDR.Name = "cmb_AXDR"
        Me.cmb_AXDR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_AXDR.TabIndex = 45
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(66, 17)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(33, 12)
        Me.Label103.TabIndex = 43
        Me.Label103.Text = "DR = "
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label97)
        Me.GroupBox14.Controls.Add(Me.Label91)
        Me.GroupBox14.Controls.Add(Me.lbl_2DF)
        Me.GroupBox14.Controls.Add(Me.cmb_2DF)
        Me.GroupBox14.Controls.Add(Me.Label93)
        Me.GroupBox14.Controls.Add(Me.Label94)
        Me.GroupBox14.Controls.Add(Me.lbl_2DR)
        Me.GroupBox14.Controls.Add(Me.cmb_2DR)
        Me.GroupBox14.Controls.Add(Me.Label96)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 315)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox14.TabIndex = 48
        Me.GroupBox14.TabStop = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(10, 24)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(31, 13)
        Me.Label97.TabIndex = 54
        Me.Label97.Text = "SR2"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(271, 17)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 12)
        Me.Label91.TabIndex = 53
        Me.Label91.Text = "ns"
        '
        'lbl_2DF
        '
        Me.lbl_2DF.AutoSize = True
        Me.lbl_2DF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_2DF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_2DF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_2DF.Name = "lbl_2DF"
        Me.lbl_2DF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_2DF.TabIndex = 52
        Me.lbl_2DF.Text = "TF = 30.45 us"
        '
        'cmb_2DF
        '
        Me.cmb_2DF.FormattingEnabled = True
        Me.cmb_2DF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_2DF.Name = "cmb_2DF"
        Me.cmb_2DF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_2DF.TabIndex = 51
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(189, 17)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(32, 12)
        Me.Label93.TabIndex = 50
        Me.Label93.Text = "DF = "
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(148, 17)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 49
        Me.Label94.Text = "ns"
        '
        'lbl_2DR
        '
        Me.lbl_2DR.AutoSize = True
        Me.lbl_2DR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_2DR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_2DR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_2DR.Name = "lbl_2DR"
        Me.lbl_2DR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_2DR.TabIndex = 48
        Me.lbl_2DR.Text = "TR = 30.45 us"
        '
        'cmb_2DR
        '
        Me.cmb_2DR.FormattingEnabled = True
        Me.cmb_2DR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_2DR.Name = "cmb_2DR"
        Me.cmb_2DR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_2DR.TabIndex = 45
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(66, 17)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(33, 12)
        Me.Label96.TabIndex = 43
        Me.Label96.Text = "DR = "
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label90)
        Me.GroupBox13.Controls.Add(Me.Label84)
        Me.GroupBox13.Controls.Add(Me.lbl_1DF)
        Me.GroupBox13.Controls.Add(Me.cmb_1DF)
        Me.GroupBox13.Controls.Add(Me.Label86)
        Me.GroupBox13.Controls.Add(Me.Label87)
        Me.GroupBox13.Controls.Add(Me.lbl_1DR)
        Me.GroupBox13.Controls.Add(Me.cmb_1DR)
        Me.GroupBox13.Controls.Add(Me.Label89)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 260)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox13.TabIndex = 47
        Me.GroupBox13.TabStop = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(10, 24)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(31, 13)
        Me.Label90.TabIndex = 54
        Me.Label90.Text = "SR1"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(271, 17)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 12)
        Me.Label84.TabIndex = 53
        Me.Label84.Text = "ns"
        '
        'lbl_1DF
        '
        Me.lbl_1DF.AutoSize = True
        Me.lbl_1DF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_1DF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_1DF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_1DF.Name = "lbl_1DF"
        Me.lbl_1DF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_1DF.TabIndex = 52
        Me.lbl_1DF.Text = "TF = 30.45 us"
        '
        'cmb_1DF
        '
        Me.cmb_1DF.FormattingEnabled = True
        Me.cmb_1DF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_1DF.Name = "cmb_1DF"
        Me.cmb_1DF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_1DF.TabIndex = 51
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(189, 17)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(32, 12)
        Me.Label86.TabIndex = 50
        Me.Label86.Text = "DF = "
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(148, 17)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 49
        Me.Label87.Text = "ns"
        '
        'lbl_1DR
        '
        Me.lbl_1DR.AutoSize = True
        Me.lbl_1DR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_1DR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_1DR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_1DR.Name = "lbl_1DR"
        Me.lbl_1DR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_1DR.TabIndex = 48
        Me.lbl_1DR.Text = "TR = 30.45 us"
        '
        'cmb_1DR
        '
        Me.cmb_1DR.FormattingEnabled = True
        Me.cmb_1DR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_1DR.Name = "cmb_1DR"
        Me.cmb_1DR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_1DR.TabIndex = 45
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(66, 17)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(33, 12)
        Me.Label89.TabIndex = 43
        Me.Label89.Text = "DR = "
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label77)
        Me.GroupBox12.Controls.Add(Me.lbl_DDF)
        Me.GroupBox12.Controls.Add(Me.cmb_DDF)
        Me.GroupBox12.Controls.Add(Me.Label79)
        Me.GroupBox12.Controls.Add(Me.Label80)
        Me.GroupBox12.Controls.Add(Me.lbl_DDR)
        Me.GroupBox12.Controls.Add(Me.cmb_DDR)
        Me.GroupBox12.Controls.Add(Me.Label82)
        Me.GroupBox12.Controls.Add(Me.Label83)
        Me.GroupBox12.Location = New System.Drawing.Point(5, 205)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox12.TabIndex = 46
        Me.GroupBox12.TabStop = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(271, 17)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 12)
        Me.Label77.TabIndex = 53
        Me.Label77.Text = "ns"
        '
        'lbl_DDF
        '
        Me.lbl_DDF.AutoSize = True
        Me.lbl_DDF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_DDF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_DDF.Name = "lbl_DDF"
        Me.lbl_DDF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_DDF.TabIndex = 52
        Me.lbl_DDF.Text = "TF = 30.45 us"
        '
        'cmb_DDF
        '
        Me.cmb_DDF.FormattingEnabled = True
        Me.cmb_DDF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_DDF.Name = "cmb_DDF"
        Me.cmb_DDF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_DDF.TabIndex = 51
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(189, 17)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(32, 12)
        Me.Label79.TabIndex = 50
        Me.Label79.Text = "DF = "
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(148, 17)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 12)
        Me.Label80.TabIndex = 49
        Me.Label80.Text = "ns"
        '
        'lbl_DDR
        '
        Me.lbl_DDR.AutoSize = True
        Me.lbl_DDR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_DDR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_DDR.Name = "lbl_DDR"
        Me.lbl_DDR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_DDR.TabIndex = 48
        Me.lbl_DDR.Text = "TR = 30.45 us"
        '
        'cmb_DDR
        '
        Me.cmb_DDR.FormattingEnabled = True
        Me.cmb_DDR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_DDR.Name = "cmb_DDR"
        Me.cmb_DDR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_DDR.TabIndex = 45
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(66, 17)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 12)
        Me.Label82.TabIndex = 43
        Me.Label82.Text = "DR = "
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label83.Location = New System.Drawing.Point(10, 24)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(42, 13)
        Me.Label83.TabIndex = 42
        Me.Label83.Text = "OUTD"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label70)
        Me.GroupBox11.Controls.Add(Me.lbl_CDF)
        Me.GroupBox11.Controls.Add(Me.cmb_CDF)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.lbl_CDR)
        Me.GroupBox11.Controls.Add(Me.cmb_CDR)
        Me.GroupBox11.Controls.Add(Me.Label75)
        Me.GroupBox11.Controls.Add(Me.Label76)
        Me.GroupBox11.Location = New System.Drawing.Point(5, 150)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox11.TabIndex = 45
        Me.GroupBox11.TabStop = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(271, 17)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(17, 12)
        Me.Label70.TabIndex = 53
        Me.Label70.Text = "ns"
        '
        'lbl_CDF
        '
        Me.lbl_CDF.AutoSize = True
        Me.lbl_CDF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_CDF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_CDF.Name = "lbl_CDF"
        Me.lbl_CDF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_CDF.TabIndex = 52
        Me.lbl_CDF.Text = "TF = 30.45 us"
        '
        'cmb_CDF
        '
        Me.cmb_CDF.FormattingEnabled = True
        Me.cmb_CDF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_CDF.Name = "cmb_CDF"
        Me.cmb_CDF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_CDF.TabIndex = 51
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(189, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(32, 12)
        Me.Label72.TabIndex = 50
        Me.Label72.Text = "DF = "
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(148, 17)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 12)
        Me.Label73.TabIndex = 49
        Me.Label73.Text = "ns"
        '
        'lbl_CDR
        '
        Me.lbl_CDR.AutoSize = True
        Me.lbl_CDR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_CDR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_CDR.Name = "lbl_CDR"
        Me.lbl_CDR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_CDR.TabIndex = 48
        Me.lbl_CDR.Text = "TR = 30.45 us"
        '
        'cmb_CDR
        '
        Me.cmb_CDR.FormattingEnabled = True
        Me.cmb_CDR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_CDR.Name = "cmb_CDR"
        Me.cmb_CDR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_CDR.TabIndex = 45
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(66, 17)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(33, 12)
        Me.Label75.TabIndex = 43
        Me.Label75.Text = "DR = "
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label76.Location = New System.Drawing.Point(10, 24)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(41, 13)
        Me.Label76.TabIndex = 42
        Me.Label76.Text = "OUTC"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.lbl_BDF)
        Me.GroupBox3.Controls.Add(Me.cmb_BDF)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.lbl_BDR)
        Me.GroupBox3.Controls.Add(Me.cmb_BDR)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(271, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 53
        Me.Label35.Text = "ns"
        '
        'lbl_BDF
        '
        Me.lbl_BDF.AutoSize = True
        Me.lbl_BDF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_BDF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_BDF.Name = "lbl_BDF"
        Me.lbl_BDF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_BDF.TabIndex = 52
        Me.lbl_BDF.Text = "TF = 30.45 us"
        '
        'cmb_BDF
        '
        Me.cmb_BDF.FormattingEnabled = True
        Me.cmb_BDF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_BDF.Name = "cmb_BDF"
        Me.cmb_BDF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_BDF.TabIndex = 51
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(189, 17)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 12)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "DF = "
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(148, 17)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(17, 12)
        Me.Label66.TabIndex = 49
        Me.Label66.Text = "ns"
        '
        'lbl_BDR
        '
        Me.lbl_BDR.AutoSize = True
        Me.lbl_BDR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_BDR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_BDR.Name = "lbl_BDR"
        Me.lbl_BDR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_BDR.TabIndex = 48
        Me.lbl_BDR.Text = "TR = 30.45 us"
        '
        'cmb_BDR
        '
        Me.cmb_BDR.FormattingEnabled = True
        Me.cmb_BDR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_BDR.Name = "cmb_BDR"
        Me.cmb_BDR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_BDR.TabIndex = 45
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(66, 17)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(33, 12)
        Me.Label68.TabIndex = 43
        Me.Label68.Text = "DR = "
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label69.Location = New System.Drawing.Point(10, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 13)
        Me.Label69.TabIndex = 42
        Me.Label69.Text = "OUTB"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb_DTThresh)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 40)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        '
        'cmb_DTThresh
        '
        Me.cmb_DTThresh.FormattingEnabled = True
        Me.cmb_DTThresh.Location = New System.Drawing.Point(122, 13)
        Me.cmb_DTThresh.Name = "cmb_DTThresh"
        Me.cmb_DTThresh.Size = New System.Drawing.Size(172, 21)
        Me.cmb_DTThresh.TabIndex = 45
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 24)
        Me.Label39.TabIndex = 43
        Me.Label39.Text = "Dead Time Threshold" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Load Current)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.lbl_ADF)
        Me.GroupBox2.Controls.Add(Me.cmb_ADF)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.lbl_ADR)
        Me.GroupBox2.Controls.Add(Me.cmb_ADR)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 55)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(271, 17)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 12)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "ns"
        '
        'lbl_ADF
        '
        Me.lbl_ADF.AutoSize = True
        Me.lbl_ADF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ADF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ADF.Location = New System.Drawing.Point(189, 38)
        Me.lbl_ADF.Name = "lbl_ADF"
        Me.lbl_ADF.Size = New System.Drawing.Size(73, 12)
        Me.lbl_ADF.TabIndex = 52
        Me.lbl_ADF.Text = "TF = 30.45 us"
        '
        'cmb_ADF
        '
        Me.cmb_ADF.FormattingEnabled = True
        Me.cmb_ADF.Location = New System.Drawing.Point(220, 13)
        Me.cmb_ADF.Name = "cmb_ADF"
        Me.cmb_ADF.Size = New System.Drawing.Size(48, 21)
        Me.cmb_ADF.TabIndex = 51
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(189, 17)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(32, 12)
        Me.Label65.TabIndex = 50
        Me.Label65.Text = "DF = "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(148, 17)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 49
        Me.Label40.Text = "ns"
        '
        'lbl_ADR
        '
        Me.lbl_ADR.AutoSize = True
        Me.lbl_ADR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ADR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ADR.Location = New System.Drawing.Point(66, 38)
        Me.lbl_ADR.Name = "lbl_ADR"
        Me.lbl_ADR.Size = New System.Drawing.Size(74, 12)
        Me.lbl_ADR.TabIndex = 48
        Me.lbl_ADR.Text = "TR = 30.45 us"
        '
        'cmb_ADR
        '
        Me.cmb_ADR.FormattingEnabled = True
        Me.cmb_ADR.Location = New System.Drawing.Point(97, 13)
        Me.cmb_ADR.Name = "cmb_ADR"
        Me.cmb_ADR.Size = New System.Drawing.Size(48, 21)
        Me.cmb_ADR.TabIndex = 45
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(66, 17)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 12)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "DR = "
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label34.Location = New System.Drawing.Point(10, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 13)
        Me.Label34.TabIndex = 42
        Me.Label34.Text = "OUTA"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox20)
        Me.TabPage1.Controls.Add(Me.GroupBox18)
        Me.TabPage1.Controls.Add(Me.GroupBox17)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(312, 432)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.lbl_deltaT)
        Me.GroupBox20.Controls.Add(Me.cmb_DeltaT2)
        Me.GroupBox20.Controls.Add(Me.cmb_DeltaT1)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(5, 360)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(300, 66)
        Me.GroupBox20.TabIndex = 45
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Calculate time between two edges"
        '
        'lbl_deltaT
        '
        Me.lbl_deltaT.AutoSize = True
        Me.lbl_deltaT.BackColor = System.Drawing.Color.Transparent
        Me.lbl_deltaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_deltaT.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_deltaT.Location = New System.Drawing.Point(215, 32)
        Me.lbl_deltaT.Name = "lbl_deltaT"
        Me.lbl_deltaT.Size = New System.Drawing.Size(86, 13)
        Me.lbl_deltaT.TabIndex = 61
        Me.lbl_deltaT.Text = "TF = 47.45 us"
        '
        'cmb_DeltaT2
        '
        Me.cmb_DeltaT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_DeltaT2.FormattingEnabled = True
        Me.cmb_DeltaT2.Items.AddRange(New Object() {"OUTA - TR", "OUTA - TF", "OUTB - TR", "OUTB - TF", "OUTC - TR", "OUTC - TF", "OUTD - TR", "OUTD - TF", "SR1 - TR", "SR1 - TF", "SR2 - TR", "SR2 - TF", "AUX - TR", "AUX - TF"})
        Me.cmb_DeltaT2.Location = New System.Drawing.Point(112, 28)
        Me.cmb_DeltaT2.Name = "cmb_DeltaT2"
        Me.cmb_DeltaT2.Size = New System.Drawing.Size(96, 21)
        Me.cmb_DeltaT2.TabIndex = 4
        '
        'cmb_DeltaT1
        '
        Me.cmb_DeltaT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_DeltaT1.FormattingEnabled = True
        Me.cmb_DeltaT1.Items.AddRange(New Object() {"OUTA - TR", "OUTA - TF", "OUTB - TR", "OUTB - TF", "OUTC - TR", "OUTC - TF", "OUTD - TR", "OUTD - TF", "SR1 - TR", "SR1 - TF", "SR2 - TR", "SR2 - TF", "AUX - TR", "AUX - TF"})
        Me.cmb_DeltaT1.Location = New System.Drawing.Point(10, 28)
        Me.cmb_DeltaT1.Name = "cmb_DeltaT1"
        Me.cmb_DeltaT1.Size = New System.Drawing.Size(96, 21)
        Me.cmb_DeltaT1.TabIndex = 3
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.cmb_Freq)
        Me.GroupBox18.Controls.Add(Me.Label108)
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(5, 81)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(300, 87)
        Me.GroupBox18.TabIndex = 43
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Frequency Settings"
        '
        'cmb_Freq
        '
        Me.cmb_Freq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Freq.FormattingEnabled = True
        Me.cmb_Freq.Location = New System.Drawing.Point(124, 27)
        Me.cmb_Freq.Name = "cmb_Freq"
        Me.cmb_Freq.Size = New System.Drawing.Size(120, 21)
        Me.cmb_Freq.TabIndex = 3
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(7, 31)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(116, 13)
        Me.Label108.TabIndex = 2
        Me.Label108.Text = "PWM Frequency (KHz)"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cmb_ModL)
        Me.GroupBox17.Controls.Add(Me.Label106)
        Me.GroupBox17.Controls.Add(Me.cmb_ModH)
        Me.GroupBox17.Controls.Add(Me.Label105)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(5, 179)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(300, 134)
        Me.GroupBox17.TabIndex = 42
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Modulation Settings"
        '
        'cmb_ModL
        '
        Me.cmb_ModL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ModL.FormattingEnabled = True
        Me.cmb_ModL.Location = New System.Drawing.Point(120, 105)
        Me.cmb_ModL.Name = "cmb_ModL"
        Me.cmb_ModL.Size = New System.Drawing.Size(124, 21)
        Me.cmb_ModL.TabIndex = 5
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(7, 109)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(106, 13)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "Modulation Low Limit"
        '
        'cmb_ModH
        '
        Me.cmb_ModH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ModH.FormattingEnabled = True
        Me.cmb_ModH.Location = New System.Drawing.Point(120, 79)
        Me.cmb_ModH.Name = "cmb_ModH"
        Me.cmb_ModH.Size = New System.Drawing.Size(124, 21)
        Me.cmb_ModH.TabIndex = 3
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(7, 83)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(108, 13)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "Modulation High Limit"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(659, 22)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(320, 458)
        Me.TabControl1.TabIndex = 65
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(312, 432)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Modulating Edges"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label62)
        Me.GroupBox10.Controls.Add(Me.ckbx_AXTFMN)
        Me.GroupBox10.Controls.Add(Me.ckbx_AXTFM)
        Me.GroupBox10.Controls.Add(Me.Label60)
        Me.GroupBox10.Controls.Add(Me.Label61)
        Me.GroupBox10.Controls.Add(Me.ckbx_AXTRMN)
        Me.GroupBox10.Controls.Add(Me.ckbx_AXTRM)
        Me.GroupBox10.Location = New System.Drawing.Point(5, 367)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox10.TabIndex = 46
        Me.GroupBox10.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Green
        Me.Label62.Location = New System.Drawing.Point(12, 26)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(32, 13)
        Me.Label62.TabIndex = 47
        Me.Label62.Text = "AUX"
        '
        'ckbx_AXTFMN
        '
        Me.ckbx_AXTFMN.AutoSize = True
        Me.ckbx_AXTFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_AXTFMN.Name = "ckbx_AXTFMN"
        Me.ckbx_AXTFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_AXTFMN.TabIndex = 46
        Me.ckbx_AXTFMN.Text = "Negative Modulation"
        Me.ckbx_AXTFMN.UseVisualStyleBackColor = True
        '
        'ckbx_AXTFM
        '
        Me.ckbx_AXTFM.AutoSize = True
        Me.ckbx_AXTFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_AXTFM.Name = "ckbx_AXTFM"
        Me.ckbx_AXTFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_AXTFM.TabIndex = 45
        Me.ckbx_AXTFM.Text = "Modulation"
        Me.ckbx_AXTFM.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(60, 35)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(18, 12)
        Me.Label60.TabIndex = 44
        Me.Label60.Text = "TF"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(60, 19)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 12)
        Me.Label61.TabIndex = 43
        Me.Label61.Text = "TR"
        '
        'ckbx_AXTRMN
        '
        Me.ckbx_AXTRMN.AutoSize = True
        Me.ckbx_AXTRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_AXTRMN.Name = "ckbx_AXTRMN"
        Me.ckbx_AXTRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_AXTRMN.TabIndex = 41
        Me.ckbx_AXTRMN.Text = "Negative Modulation"
        Me.ckbx_AXTRMN.UseVisualStyleBackColor = True
        '
        'ckbx_AXTRM
        '
        Me.ckbx_AXTRM.AutoSize = True
        Me.ckbx_AXTRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_AXTRM.Name = "ckbx_AXTRM"
        Me.ckbx_AXTRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_AXTRM.TabIndex = 40
        Me.ckbx_AXTRM.Text = "Modulation"
        Me.ckbx_AXTRM.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label59)
        Me.GroupBox9.Controls.Add(Me.ckbx_2TFMN)
        Me.GroupBox9.Controls.Add(Me.ckbx_2TFM)
        Me.GroupBox9.Controls.Add(Me.Label57)
        Me.GroupBox9.Controls.Add(Me.Label58)
        Me.GroupBox9.Controls.Add(Me.ckbx_2TRMN)
        Me.GroupBox9.Controls.Add(Me.ckbx_2TRM)
        Me.GroupBox9.Location = New System.Drawing.Point(5, 306)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox9.TabIndex = 45
        Me.GroupBox9.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(12, 26)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 13)
        Me.Label59.TabIndex = 47
        Me.Label59.Text = "SR2"
        '
        'ckbx_2TFMN
        '
        Me.ckbx_2TFMN.AutoSize = True
        Me.ckbx_2TFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_2TFMN.Name = "ckbx_2TFMN"
        Me.ckbx_2TFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_2TFMN.TabIndex = 46
        Me.ckbx_2TFMN.Text = "Negative Modulation"
        Me.ckbx_2TFMN.UseVisualStyleBackColor = True
        '
        'ckbx_2TFM
        '
        Me.ckbx_2TFM.AutoSize = True
        Me.ckbx_2TFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_2TFM.Name = "ckbx_2TFM"
        Me.ckbx_2TFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_2TFM.TabIndex = 45
        Me.ckbx_2TFM.Text = "Modulation"
        Me.ckbx_2TFM.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(60, 35)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 12)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "TF"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(60, 19)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 12)
        Me.Label58.TabIndex = 43
        Me.Label58.Text = "TR"
        '
        'ckbx_2TRMN
        '
        Me.ckbx_2TRMN.AutoSize = True
        Me.ckbx_2TRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_2TRMN.Name = "ckbx_2TRMN"
        Me.ckbx_2TRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_2TRMN.TabIndex = 41
        Me.ckbx_2TRMN.Text = "Negative Modulation"
        Me.ckbx_2TRMN.UseVisualStyleBackColor = True
        '
        'ckbx_2TRM
        '
        Me.ckbx_2TRM.AutoSize = True
        Me.ckbx_2TRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_2TRM.Name = "ckbx_2TRM"
        Me.ckbx_2TRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_2TRM.TabIndex = 40
        Me.ckbx_2TRM.Text = "Modulation"
        Me.ckbx_2TRM.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label56)
        Me.GroupBox8.Controls.Add(Me.ckbx_1TFMN)
        Me.GroupBox8.Controls.Add(Me.ckbx_1TFM)
        Me.GroupBox8.Controls.Add(Me.Label54)
        Me.GroupBox8.Controls.Add(Me.Label55)
        Me.GroupBox8.Controls.Add(Me.ckbx_1TRMN)
        Me.GroupBox8.Controls.Add(Me.ckbx_1TRM)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 245)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(12, 26)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(31, 13)
        Me.Label56.TabIndex = 47
        Me.Label56.Text = "SR1"
        '
        'ckbx_1TFMN
        '
        Me.ckbx_1TFMN.AutoSize = True
        Me.ckbx_1TFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_1TFMN.Name = "ckbx_1TFMN"
        Me.ckbx_1TFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_1TFMN.TabIndex = 46
        Me.ckbx_1TFMN.Text = "Negative Modulation"
        Me.ckbx_1TFMN.UseVisualStyleBackColor = True
        '
        'ckbx_1TFM
        '
        Me.ckbx_1TFM.AutoSize = True
        Me.ckbx_1TFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_1TFM.Name = "ckbx_1TFM"
        Me.ckbx_1TFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_1TFM.TabIndex = 45
        Me.ckbx_1TFM.Text = "Modulation"
        Me.ckbx_1TFM.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(60, 35)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(18, 12)
        Me.Label54.TabIndex = 44
        Me.Label54.Text = "TF"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(60, 19)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 12)
        Me.Label55.TabIndex = 43
        Me.Label55.Text = "TR"
        '
        'ckbx_1TRMN
        '
        Me.ckbx_1TRMN.AutoSize = True
        Me.ckbx_1TRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_1TRMN.Name = "ckbx_1TRMN"
        Me.ckbx_1TRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_1TRMN.TabIndex = 41
        Me.ckbx_1TRMN.Text = "Negative Modulation"
        Me.ckbx_1TRMN.UseVisualStyleBackColor = True
        '
        'ckbx_1TRM
        '
        Me.ckbx_1TRM.AutoSize = True
        Me.ckbx_1TRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_1TRM.Name = "ckbx_1TRM"
        Me.ckbx_1TRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_1TRM.TabIndex = 40
        Me.ckbx_1TRM.Text = "Modulation"
        Me.ckbx_1TRM.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ckbx_DTFMN)
        Me.GroupBox7.Controls.Add(Me.ckbx_DTFM)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.ckbx_DTRMN)
        Me.GroupBox7.Controls.Add(Me.ckbx_DTRM)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 184)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox7.TabIndex = 43
        Me.GroupBox7.TabStop = False
        '
        'ckbx_DTFMN
        '
        Me.ckbx_DTFMN.AutoSize = True
        Me.ckbx_DTFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_DTFMN.Name = "ckbx_DTFMN"
        Me.ckbx_DTFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_DTFMN.TabIndex = 46
        Me.ckbx_DTFMN.Text = "Negative Modulation"
        Me.ckbx_DTFMN.UseVisualStyleBackColor = True
        '
        'ckbx_DTFM
        '
        Me.ckbx_DTFM.AutoSize = True
        Me.ckbx_DTFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_DTFM.Name = "ckbx_DTFM"
        Me.ckbx_DTFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_DTFM.TabIndex = 45
        Me.ckbx_DTFM.Text = "Modulation"
        Me.ckbx_DTFM.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(60, 35)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(18, 12)
        Me.Label51.TabIndex = 44
        Me.Label51.Text = "TF"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(60, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 12)
        Me.Label52.TabIndex = 43
        Me.Label52.Text = "TR"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label53.Location = New System.Drawing.Point(12, 26)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(42, 13)
        Me.Label53.TabIndex = 42
        Me.Label53.Text = "OUTD"
        '
        'ckbx_DTRMN
        '
        Me.ckbx_DTRMN.AutoSize = True
        Me.ckbx_DTRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_DTRMN.Name = "ckbx_DTRMN"
        Me.ckbx_DTRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_DTRMN.TabIndex = 41
        Me.ckbx_DTRMN.Text = "Negative Modulation"
        Me.ckbx_DTRMN.UseVisualStyleBackColor = True
        '
        'ckbx_DTRM
        '
        Me.ckbx_DTRM.AutoSize = True
        Me.ckbx_DTRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_DTRM.Name = "ckbx_DTRM"
        Me.ckbx_DTRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_DTRM.TabIndex = 40
        Me.ckbx_DTRM.Text = "Modulation"
        Me.ckbx_DTRM.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ckbx_CTFMN)
        Me.GroupBox6.Controls.Add(Me.ckbx_CTFM)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.ckbx_CTRMN)
        Me.GroupBox6.Controls.Add(Me.ckbx_CTRM)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 123)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox6.TabIndex = 42
        Me.GroupBox6.TabStop = False
        '
        'ckbx_CTFMN
        '
        Me.ckbx_CTFMN.AutoSize = True
        Me.ckbx_CTFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_CTFMN.Name = "ckbx_CTFMN"
        Me.ckbx_CTFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_CTFMN.TabIndex = 46
        Me.ckbx_CTFMN.Text = "Negative Modulation"
        Me.ckbx_CTFMN.UseVisualStyleBackColor = True
        '
        'ckbx_CTFM
        '
        Me.ckbx_CTFM.AutoSize = True
        Me.ckbx_CTFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_CTFM.Name = "ckbx_CTFM"
        Me.ckbx_CTFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_CTFM.TabIndex = 45
        Me.ckbx_CTFM.Text = "Modulation"
        Me.ckbx_CTFM.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(60, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(18, 12)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "TF"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(60, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 12)
        Me.Label49.TabIndex = 43
        Me.Label49.Text = "TR"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label50.Location = New System.Drawing.Point(12, 26)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 42
        Me.Label50.Text = "OUTC"
        '
        'ckbx_CTRMN
        '
        Me.ckbx_CTRMN.AutoSize = True
        Me.ckbx_CTRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_CTRMN.Name = "ckbx_CTRMN"
        Me.ckbx_CTRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_CTRMN.TabIndex = 41
        Me.ckbx_CTRMN.Text = "Negative Modulation"
        Me.ckbx_CTRMN.UseVisualStyleBackColor = True
        '
        'ckbx_CTRM
        '
        Me.ckbx_CTRM.AutoSize = True
        Me.ckbx_CTRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_CTRM.Name = "ckbx_CTRM"
        Me.ckbx_CTRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_CTRM.TabIndex = 40
        Me.ckbx_CTRM.Text = "Modulation"
        Me.ckbx_CTRM.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ckbx_BTFMN)
        Me.GroupBox5.Controls.Add(Me.ckbx_BTFM)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.ckbx_BTRMN)
        Me.GroupBox5.Controls.Add(Me.ckbx_BTRM)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 62)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox5.TabIndex = 41
        Me.GroupBox5.TabStop = False
        '
        'ckbx_BTFMN
        '
        Me.ckbx_BTFMN.AutoSize = True
        Me.ckbx_BTFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_BTFMN.Name = "ckbx_BTFMN"
        Me.ckbx_BTFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_BTFMN.TabIndex = 46
        Me.ckbx_BTFMN.Text = "Negative Modulation"
        Me.ckbx_BTFMN.UseVisualStyleBackColor = True
        '
        'ckbx_BTFM
        '
        Me.ckbx_BTFM.AutoSize = True
        Me.ckbx_BTFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_BTFM.Name = "ckbx_BTFM"
        Me.ckbx_BTFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_BTFM.TabIndex = 45
        Me.ckbx_BTFM.Text = "Modulation"
        Me.ckbx_BTFM.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(60, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 12)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "TF"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(60, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 12)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "TR"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label47.Location = New System.Drawing.Point(12, 26)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 13)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "OUTB"
        '
        'ckbx_BTRMN
        '
        Me.ckbx_BTRMN.AutoSize = True
        Me.ckbx_BTRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_BTRMN.Name = "ckbx_BTRMN"
        Me.ckbx_BTRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_BTRMN.TabIndex = 41
        Me.ckbx_BTRMN.Text = "Negative Modulation"
        Me.ckbx_BTRMN.UseVisualStyleBackColor = True
        '
        'ckbx_BTRM
        '
        Me.ckbx_BTRM.AutoSize = True
        Me.ckbx_BTRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_BTRM.Name = "ckbx_BTRM"
        Me.ckbx_BTRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_BTRM.TabIndex = 40
        Me.ckbx_BTRM.Text = "Modulation"
        Me.ckbx_BTRM.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckbx_ATFMN)
        Me.GroupBox1.Controls.Add(Me.ckbx_ATFM)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.ckbx_ATRMN)
        Me.GroupBox1.Controls.Add(Me.ckbx_ATRM)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 61)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        '
        'ckbx_ATFMN
        '
        Me.ckbx_ATFMN.AutoSize = True
        Me.ckbx_ATFMN.Location = New System.Drawing.Point(166, 34)
        Me.ckbx_ATFMN.Name = "ckbx_ATFMN"
        Me.ckbx_ATFMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_ATFMN.TabIndex = 46
        Me.ckbx_ATFMN.Text = "Negative Modulation"
        Me.ckbx_ATFMN.UseVisualStyleBackColor = True
        '
        'ckbx_ATFM
        '
        Me.ckbx_ATFM.AutoSize = True
        Me.ckbx_ATFM.Location = New System.Drawing.Point(82, 34)
        Me.ckbx_ATFM.Name = "ckbx_ATFM"
        Me.ckbx_ATFM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_ATFM.TabIndex = 45
        Me.ckbx_ATFM.Text = "Modulation"
        Me.ckbx_ATFM.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(60, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(18, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "TF"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(60, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 12)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "TR"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label31.Location = New System.Drawing.Point(12, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 13)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "OUTA"
        '
        'ckbx_ATRMN
        '
        Me.ckbx_ATRMN.AutoSize = True
        Me.ckbx_ATRMN.Location = New System.Drawing.Point(166, 18)
        Me.ckbx_ATRMN.Name = "ckbx_ATRMN"
        Me.ckbx_ATRMN.Size = New System.Drawing.Size(124, 17)
        Me.ckbx_ATRMN.TabIndex = 41
        Me.ckbx_ATRMN.Text = "Negative Modulation"
        Me.ckbx_ATRMN.UseVisualStyleBackColor = True
        '
        'ckbx_ATRM
        '
        Me.ckbx_ATRM.AutoSize = True
        Me.ckbx_ATRM.Location = New System.Drawing.Point(82, 18)
        Me.ckbx_ATRM.Name = "ckbx_ATRM"
        Me.ckbx_ATRM.Size = New System.Drawing.Size(78, 17)
        Me.ckbx_ATRM.TabIndex = 40
        Me.ckbx_ATRM.Text = "Modulation"
        Me.ckbx_ATRM.UseVisualStyleBackColor = True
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
        Me.btn_Apply.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Apply.Location = New System.Drawing.Point(824, 478)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(116, 37)
        Me.btn_Apply.TabIndex = 69
        Me.btn_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Apply.UseVisualStyleBackColor = False
        '
        'btn_Reset
        '
        Me.btn_Reset.BackColor = System.Drawing.Color.Transparent
        Me.btn_Reset.BackgroundImage = CType(resources.GetObject("btn_Reset.BackgroundImage"), System.Drawing.Image)
        Me.btn_Reset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Reset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Reset.FlatAppearance.BorderSize = 0
        Me.btn_Reset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Reset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_Reset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Reset.ForeColor = System.Drawing.Color.White
        Me.btn_Reset.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Reset.Location = New System.Drawing.Point(699, 478)
        Me.btn_Reset.Name = "btn_Reset"
        Me.btn_Reset.Size = New System.Drawing.Size(116, 37)
        Me.btn_Reset.TabIndex = 70
        Me.btn_Reset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Reset.UseVisualStyleBackColor = False
        '
        'btn_PSON
        '
        Me.btn_PSON.Location = New System.Drawing.Point(362, 437)
        Me.btn_PSON.Name = "btn_PSON"
        Me.btn_PSON.Size = New System.Drawing.Size(144, 23)
        Me.btn_PSON.TabIndex = 71
        Me.btn_PSON.Text = "Button1"
        Me.btn_PSON.UseVisualStyleBackColor = True
        '
        'frm_PWM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.btn_PSON)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lbl_SF)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.lbl_BF)
        Me.Controls.Add(Me.lbl_BR)
        Me.Controls.Add(Me.lbl_AF)
        Me.Controls.Add(Me.lbl_AR)
        Me.Controls.Add(Me.ckbx_DB)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ckbx_DA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.swf_OUTB)
        Me.Controls.Add(Me.swf_OUTA)
        Me.Controls.Add(Me.btn_Apply)
        Me.Controls.Add(Me.btn_Reset)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_PWM"
        Me.Text = "frm_PWM"
        CType(Me.swf_OUTA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swf_OUTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents swf_OUTA As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents swf_OUTB As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ckbx_DA As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_DB As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_AR As System.Windows.Forms.Label
    Friend WithEvents lbl_AF As System.Windows.Forms.Label
    Friend WithEvents lbl_BF As System.Windows.Forms.Label
    Friend WithEvents lbl_BR As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbl_SF As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_ATFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_ATFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ckbx_ATRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_ATRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_ADR As System.Windows.Forms.ComboBox

    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label


    Friend WithEvents lbl_ADR As System.Windows.Forms.Label

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_DTThresh As System.Windows.Forms.ComboBox

    Friend WithEvents Label39 As System.Windows.Forms.Label


    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_CTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_CTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ckbx_CTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_CTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_BTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_BTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ckbx_BTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_BTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_AXTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_AXTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ckbx_AXTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_AXTRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_2TFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_2TFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label

    Friend WithEvents ckbx_2TRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_2TRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_1TFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_1TFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ckbx_1TRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_1TRM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx_DTFMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_DTFM As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ckbx_DTRMN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_DTRM As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents lbl_AXDF As System.Windows.Forms.Label
    Friend WithEvents cmb_AXDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents lbl_AXDR As System.Windows.Forms.Label
    Friend WithEvents cmb_AXDR As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents lbl_2DF As System.Windows.Forms.Label
    Friend WithEvents cmb_2DF As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents lbl_2DR As System.Windows.Forms.Label
    Friend WithEvents cmb_2DR As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents lbl_1DF As System.Windows.Forms.Label
    Friend WithEvents cmb_1DF As System.Windows.Forms.ComboBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents lbl_1DR As System.Windows.Forms.Label
    Friend WithEvents cmb_1DR As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents lbl_DDF As System.Windows.Forms.Label
    Friend WithEvents cmb_DDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents lbl_DDR As System.Windows.Forms.Label
    Friend WithEvents cmb_DDR As System.Windows.Forms.ComboBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lbl_CDF As System.Windows.Forms.Label
    Friend WithEvents cmb_CDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lbl_CDR As System.Windows.Forms.Label
    Friend WithEvents cmb_CDR As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl_BDF As System.Windows.Forms.Label
    Friend WithEvents cmb_BDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents lbl_BDR As System.Windows.Forms.Label
    Friend WithEvents cmb_BDR As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lbl_ADF As System.Windows.Forms.Label
    Friend WithEvents cmb_ADF As System.Windows.Forms.ComboBox
End Class
