<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Registers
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
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "03h"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "EEPROM_NUM_RD_BYTES", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))}, 1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Registers))
        Me.lbl_lvlabel = New System.Windows.Forms.Label
        Me.lbl_CmdDetails = New System.Windows.Forms.Label
        Me.lbl_CmdData = New System.Windows.Forms.Label
        Me.lv_Reg = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lbl_CmdType = New System.Windows.Forms.Label
        Me.lbl_lblCmdRW = New System.Windows.Forms.Label
        Me.lbl_lblCmdCode = New System.Windows.Forms.Label
        Me.lbl_CmdName = New System.Windows.Forms.Label
        Me.lbl_lblCmdName = New System.Windows.Forms.Label
        Me.lbl_CmdCode = New System.Windows.Forms.Label
        Me.ckbx_DisReadBk = New System.Windows.Forms.CheckBox
        Me.btn_Read = New System.Windows.Forms.Button
        Me.btn_WriteSend = New System.Windows.Forms.Button
        Me.swf_bits = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.txbx_DataDec = New System.Windows.Forms.TextBox
        Me.txbx_DataHex = New System.Windows.Forms.TextBox
        Me.lbl_lblDataBin = New System.Windows.Forms.Label
        Me.lbl_lblDataDec = New System.Windows.Forms.Label
        Me.lbl_lblDataHex = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ckbx_ContRead = New System.Windows.Forms.CheckBox
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pctbx_desc = New System.Windows.Forms.PictureBox
        CType(Me.swf_bits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pctbx_desc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_lvlabel
        '
        Me.lbl_lvlabel.AutoSize = True
        Me.lbl_lvlabel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_lvlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lvlabel.ForeColor = System.Drawing.Color.White
        Me.lbl_lvlabel.Location = New System.Drawing.Point(42, 20)
        Me.lbl_lvlabel.Name = "lbl_lvlabel"
        Me.lbl_lvlabel.Size = New System.Drawing.Size(87, 13)
        Me.lbl_lvlabel.TabIndex = 9
        Me.lbl_lvlabel.Text = "Code  |  Name"
        '
        'lbl_CmdDetails
        '
        Me.lbl_CmdDetails.AutoSize = True
        Me.lbl_CmdDetails.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CmdDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CmdDetails.ForeColor = System.Drawing.Color.White
        Me.lbl_CmdDetails.Location = New System.Drawing.Point(375, 20)
        Me.lbl_CmdDetails.Name = "lbl_CmdDetails"
        Me.lbl_CmdDetails.Size = New System.Drawing.Size(104, 13)
        Me.lbl_CmdDetails.TabIndex = 10
        Me.lbl_CmdDetails.Text = "Command Details"
        '
        'lbl_CmdData
        '
        Me.lbl_CmdData.AutoSize = True
        Me.lbl_CmdData.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CmdData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CmdData.ForeColor = System.Drawing.Color.White
        Me.lbl_CmdData.Location = New System.Drawing.Point(646, 20)
        Me.lbl_CmdData.Name = "lbl_CmdData"
        Me.lbl_CmdData.Size = New System.Drawing.Size(92, 13)
        Me.lbl_CmdData.TabIndex = 11
        Me.lbl_CmdData.Text = "Command Data"
        '
        'lv_Reg
        '
        Me.lv_Reg.BackColor = System.Drawing.SystemColors.Window
        Me.lv_Reg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lv_Reg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv_Reg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv_Reg.FullRowSelect = True
        Me.lv_Reg.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv_Reg.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.lv_Reg.Location = New System.Drawing.Point(28, 38)
        Me.lv_Reg.Name = "lv_Reg"
        Me.lv_Reg.Size = New System.Drawing.Size(318, 132)
        Me.lv_Reg.TabIndex = 12
        Me.lv_Reg.UseCompatibleStateImageBehavior = False
        Me.lv_Reg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Add"
        Me.ColumnHeader1.Width = 52
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 222
        '
        'lbl_CmdType
        '
        Me.lbl_CmdType.AutoSize = True
        Me.lbl_CmdType.Location = New System.Drawing.Point(414, 84)
        Me.lbl_CmdType.Name = "lbl_CmdType"
        Me.lbl_CmdType.Size = New System.Drawing.Size(88, 13)
        Me.lbl_CmdType.TabIndex = 18
        Me.lbl_CmdType.Text = "Command Name:"
        '
        'lbl_lblCmdRW
        '
        Me.lbl_lblCmdRW.AutoSize = True
        Me.lbl_lblCmdRW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblCmdRW.Location = New System.Drawing.Point(373, 84)
        Me.lbl_lblCmdRW.Name = "lbl_lblCmdRW"
        Me.lbl_lblCmdRW.Size = New System.Drawing.Size(39, 13)
        Me.lbl_lblCmdRW.TabIndex = 17
        Me.lbl_lblCmdRW.Text = "Type:"
        '
        'lbl_lblCmdCode
        '
        Me.lbl_lblCmdCode.AutoSize = True
        Me.lbl_lblCmdCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblCmdCode.Location = New System.Drawing.Point(373, 65)
        Me.lbl_lblCmdCode.Name = "lbl_lblCmdCode"
        Me.lbl_lblCmdCode.Size = New System.Drawing.Size(40, 13)
        Me.lbl_lblCmdCode.TabIndex = 15
        Me.lbl_lblCmdCode.Text = "Code:"
        '
        'lbl_CmdName
        '
        Me.lbl_CmdName.AutoSize = True
        Me.lbl_CmdName.Location = New System.Drawing.Point(414, 47)
        Me.lbl_CmdName.Name = "lbl_CmdName"
        Me.lbl_CmdName.Size = New System.Drawing.Size(88, 13)
        Me.lbl_CmdName.TabIndex = 14
        Me.lbl_CmdName.Text = "Command Name:"
        '
        'lbl_lblCmdName
        '
        Me.lbl_lblCmdName.AutoSize = True
        Me.lbl_lblCmdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblCmdName.Location = New System.Drawing.Point(373, 47)
        Me.lbl_lblCmdName.Name = "lbl_lblCmdName"
        Me.lbl_lblCmdName.Size = New System.Drawing.Size(43, 13)
        Me.lbl_lblCmdName.TabIndex = 13
        Me.lbl_lblCmdName.Text = "Name:"
        '
        'lbl_CmdCode
        '
        Me.lbl_CmdCode.AutoSize = True
        Me.lbl_CmdCode.Location = New System.Drawing.Point(414, 66)
        Me.lbl_CmdCode.Name = "lbl_CmdCode"
        Me.lbl_CmdCode.Size = New System.Drawing.Size(88, 13)
        Me.lbl_CmdCode.TabIndex = 16
        Me.lbl_CmdCode.Text = "Command Name:"
        '
        'ckbx_DisReadBk
        '
        Me.ckbx_DisReadBk.AutoSize = True
        Me.ckbx_DisReadBk.BackColor = System.Drawing.Color.Transparent
        Me.ckbx_DisReadBk.Location = New System.Drawing.Point(376, 153)
        Me.ckbx_DisReadBk.Name = "ckbx_DisReadBk"
        Me.ckbx_DisReadBk.Size = New System.Drawing.Size(115, 17)
        Me.ckbx_DisReadBk.TabIndex = 37
        Me.ckbx_DisReadBk.Text = "Disable Auto-Read"
        Me.ckbx_DisReadBk.UseVisualStyleBackColor = False
        '
        'btn_Read
        '
        Me.btn_Read.BackColor = System.Drawing.Color.Transparent
        Me.btn_Read.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Read.Image = CType(resources.GetObject("btn_Read.Image"), System.Drawing.Image)
        Me.btn_Read.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_Read.Location = New System.Drawing.Point(769, 43)
        Me.btn_Read.Name = "btn_Read"
        Me.btn_Read.Size = New System.Drawing.Size(82, 44)
        Me.btn_Read.TabIndex = 36
        Me.btn_Read.Text = "Read"
        Me.btn_Read.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Read.UseVisualStyleBackColor = False
        '
        'btn_WriteSend
        '
        Me.btn_WriteSend.BackColor = System.Drawing.Color.Transparent
        Me.btn_WriteSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_WriteSend.Image = CType(resources.GetObject("btn_WriteSend.Image"), System.Drawing.Image)
        Me.btn_WriteSend.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_WriteSend.Location = New System.Drawing.Point(862, 43)
        Me.btn_WriteSend.Name = "btn_WriteSend"
        Me.btn_WriteSend.Size = New System.Drawing.Size(82, 44)
        Me.btn_WriteSend.TabIndex = 35
        Me.btn_WriteSend.Text = "Write"
        Me.btn_WriteSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_WriteSend.UseVisualStyleBackColor = False
        '
        'swf_bits
        '
        Me.swf_bits.Enabled = True
        Me.swf_bits.Location = New System.Drawing.Point(639, 109)
        Me.swf_bits.MaximumSize = New System.Drawing.Size(288, 40)
        Me.swf_bits.Name = "swf_bits"
        Me.swf_bits.OcxState = CType(resources.GetObject("swf_bits.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swf_bits.Size = New System.Drawing.Size(288, 40)
        Me.swf_bits.TabIndex = 34
        '
        'txbx_DataDec
        '
        Me.txbx_DataDec.Location = New System.Drawing.Point(697, 67)
        Me.txbx_DataDec.Name = "txbx_DataDec"
        Me.txbx_DataDec.Size = New System.Drawing.Size(60, 20)
        Me.txbx_DataDec.TabIndex = 33
        '
        'txbx_DataHex
        '
        Me.txbx_DataHex.Location = New System.Drawing.Point(697, 43)
        Me.txbx_DataHex.Name = "txbx_DataHex"
        Me.txbx_DataHex.Size = New System.Drawing.Size(60, 20)
        Me.txbx_DataHex.TabIndex = 32
        '
        'lbl_lblDataBin
        '
        Me.lbl_lblDataBin.AutoSize = True
        Me.lbl_lblDataBin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblDataBin.Location = New System.Drawing.Point(636, 90)
        Me.lbl_lblDataBin.Name = "lbl_lblDataBin"
        Me.lbl_lblDataBin.Size = New System.Drawing.Size(50, 13)
        Me.lbl_lblDataBin.TabIndex = 31
        Me.lbl_lblDataBin.Text = "Binary :"
        '
        'lbl_lblDataDec
        '
        Me.lbl_lblDataDec.AutoSize = True
        Me.lbl_lblDataDec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblDataDec.Location = New System.Drawing.Point(636, 69)
        Me.lbl_lblDataDec.Name = "lbl_lblDataDec"
        Me.lbl_lblDataDec.Size = New System.Drawing.Size(60, 13)
        Me.lbl_lblDataDec.TabIndex = 30
        Me.lbl_lblDataDec.Text = "Decimal :"
        '
        'lbl_lblDataHex
        '
        Me.lbl_lblDataHex.AutoSize = True
        Me.lbl_lblDataHex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lblDataHex.Location = New System.Drawing.Point(636, 48)
        Me.lbl_lblDataHex.Name = "lbl_lblDataHex"
        Me.lbl_lblDataHex.Size = New System.Drawing.Size(37, 13)
        Me.lbl_lblDataHex.TabIndex = 29
        Me.lbl_lblDataHex.Text = "Hex :"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(376, 109)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox1.TabIndex = 28
        Me.CheckBox1.Text = "Disable Polling"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'ckbx_ContRead
        '
        Me.ckbx_ContRead.AutoSize = True
        Me.ckbx_ContRead.BackColor = System.Drawing.Color.Transparent
        Me.ckbx_ContRead.Location = New System.Drawing.Point(376, 132)
        Me.ckbx_ContRead.Name = "ckbx_ContRead"
        Me.ckbx_ContRead.Size = New System.Drawing.Size(108, 17)
        Me.ckbx_ContRead.TabIndex = 27
        Me.ckbx_ContRead.Text = "Continuous Read"
        Me.ckbx_ContRead.UseVisualStyleBackColor = False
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
        Me.btn_Close.Location = New System.Drawing.Point(955, 12)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(33, 33)
        Me.btn_Close.TabIndex = 63
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pctbx_desc)
        Me.Panel1.Location = New System.Drawing.Point(27, 231)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(944, 270)
        Me.Panel1.TabIndex = 66
        '
        'pctbx_desc
        '
        Me.pctbx_desc.BackColor = System.Drawing.Color.Transparent
        Me.pctbx_desc.Image = CType(resources.GetObject("pctbx_desc.Image"), System.Drawing.Image)
        Me.pctbx_desc.Location = New System.Drawing.Point(0, 0)
        Me.pctbx_desc.Name = "pctbx_desc"
        Me.pctbx_desc.Size = New System.Drawing.Size(855, 388)
        Me.pctbx_desc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctbx_desc.TabIndex = 66
        Me.pctbx_desc.TabStop = False
        '
        'frm_Registers
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.ckbx_DisReadBk)
        Me.Controls.Add(Me.btn_Read)
        Me.Controls.Add(Me.btn_WriteSend)
        Me.Controls.Add(Me.swf_bits)
        Me.Controls.Add(Me.txbx_DataDec)
        Me.Controls.Add(Me.txbx_DataHex)
        Me.Controls.Add(Me.lbl_lblDataBin)
        Me.Controls.Add(Me.lbl_lblDataDec)
        Me.Controls.Add(Me.lbl_lblDataHex)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ckbx_ContRead)
        Me.Controls.Add(Me.lbl_CmdType)
        Me.Controls.Add(Me.lbl_lblCmdRW)
        Me.Controls.Add(Me.lbl_lblCmdCode)
        Me.Controls.Add(Me.lbl_CmdName)
        Me.Controls.Add(Me.lbl_lblCmdName)
        Me.Controls.Add(Me.lbl_CmdCode)
        Me.Controls.Add(Me.lv_Reg)
        Me.Controls.Add(Me.lbl_CmdData)
        Me.Controls.Add(Me.lbl_CmdDetails)
        Me.Controls.Add(Me.lbl_lvlabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Registers"
        Me.Text = "frm_Registers"
        CType(Me.swf_bits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pctbx_desc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_lvlabel As System.Windows.Forms.Label
    Friend WithEvents lbl_CmdDetails As System.Windows.Forms.Label
    Friend WithEvents lbl_CmdData As System.Windows.Forms.Label
    Friend WithEvents lv_Reg As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_CmdType As System.Windows.Forms.Label
    Friend WithEvents lbl_lblCmdRW As System.Windows.Forms.Label
    Friend WithEvents lbl_lblCmdCode As System.Windows.Forms.Label
    Friend WithEvents lbl_CmdName As System.Windows.Forms.Label
    Friend WithEvents lbl_lblCmdName As System.Windows.Forms.Label
    Friend WithEvents lbl_CmdCode As System.Windows.Forms.Label
    Friend WithEvents ckbx_DisReadBk As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Read As System.Windows.Forms.Button
    Friend WithEvents btn_WriteSend As System.Windows.Forms.Button
    Friend WithEvents swf_bits As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents txbx_DataDec As System.Windows.Forms.TextBox
    Friend WithEvents txbx_DataHex As System.Windows.Forms.TextBox
    Friend WithEvents lbl_lblDataBin As System.Windows.Forms.Label
    Friend WithEvents lbl_lblDataDec As System.Windows.Forms.Label
    Friend WithEvents lbl_lblDataHex As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_ContRead As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pctbx_desc As System.Windows.Forms.PictureBox
End Class
