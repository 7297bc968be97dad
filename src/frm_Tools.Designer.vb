<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Tools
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Tools))
        Me.btn_SaveBoard = New System.Windows.Forms.Button()
        Me.btn_LoadBoard = New System.Windows.Forms.Button()
        Me.btn_LoadReg = New System.Windows.Forms.Button()
        Me.btn_SaveReg = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveBoard = New System.Windows.Forms.SaveFileDialog()
        Me.LoadBoard = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_EEPROM = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btn_Factory = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblrf = New System.Windows.Forms.Label()
        Me.lblbf = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btn_RG = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_DS = New System.Windows.Forms.Button()
        Me.btn_HexGen = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_SaveBoard
        '
        Me.btn_SaveBoard.BackColor = System.Drawing.Color.Transparent
        Me.btn_SaveBoard.BackgroundImage = CType(resources.GetObject("btn_SaveBoard.BackgroundImage"), System.Drawing.Image)
        Me.btn_SaveBoard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_SaveBoard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SaveBoard.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_SaveBoard.FlatAppearance.BorderSize = 0
        Me.btn_SaveBoard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_SaveBoard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_SaveBoard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SaveBoard.ForeColor = System.Drawing.Color.Transparent
        Me.btn_SaveBoard.Location = New System.Drawing.Point(181, 15)
        Me.btn_SaveBoard.Name = "btn_SaveBoard"
        Me.btn_SaveBoard.Size = New System.Drawing.Size(33, 27)
        Me.btn_SaveBoard.TabIndex = 10
        Me.btn_SaveBoard.TabStop = False
        Me.btn_SaveBoard.Tag = ""
        Me.btn_SaveBoard.UseVisualStyleBackColor = False
        '
        'btn_LoadBoard
        '
        Me.btn_LoadBoard.BackColor = System.Drawing.Color.Transparent
        Me.btn_LoadBoard.BackgroundImage = CType(resources.GetObject("btn_LoadBoard.BackgroundImage"), System.Drawing.Image)
        Me.btn_LoadBoard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_LoadBoard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_LoadBoard.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_LoadBoard.FlatAppearance.BorderSize = 0
        Me.btn_LoadBoard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_LoadBoard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_LoadBoard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LoadBoard.ForeColor = System.Drawing.Color.Transparent
        Me.btn_LoadBoard.Location = New System.Drawing.Point(220, 15)
        Me.btn_LoadBoard.Name = "btn_LoadBoard"
        Me.btn_LoadBoard.Size = New System.Drawing.Size(33, 27)
        Me.btn_LoadBoard.TabIndex = 11
        Me.btn_LoadBoard.TabStop = False
        Me.btn_LoadBoard.Tag = ""
        Me.btn_LoadBoard.UseVisualStyleBackColor = False
        '
        'btn_LoadReg
        '
        Me.btn_LoadReg.BackColor = System.Drawing.Color.Transparent
        Me.btn_LoadReg.BackgroundImage = CType(resources.GetObject("btn_LoadReg.BackgroundImage"), System.Drawing.Image)
        Me.btn_LoadReg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_LoadReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_LoadReg.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_LoadReg.FlatAppearance.BorderSize = 0
        Me.btn_LoadReg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_LoadReg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_LoadReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LoadReg.ForeColor = System.Drawing.Color.Transparent
        Me.btn_LoadReg.Location = New System.Drawing.Point(129, 15)
        Me.btn_LoadReg.Name = "btn_LoadReg"
        Me.btn_LoadReg.Size = New System.Drawing.Size(33, 27)
        Me.btn_LoadReg.TabIndex = 12
        Me.btn_LoadReg.TabStop = False
        Me.btn_LoadReg.Tag = ""
        Me.btn_LoadReg.UseVisualStyleBackColor = False
        '
        'btn_SaveReg
        '
        Me.btn_SaveReg.BackColor = System.Drawing.Color.Transparent
        Me.btn_SaveReg.BackgroundImage = CType(resources.GetObject("btn_SaveReg.BackgroundImage"), System.Drawing.Image)
        Me.btn_SaveReg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_SaveReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SaveReg.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_SaveReg.FlatAppearance.BorderSize = 0
        Me.btn_SaveReg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_SaveReg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_SaveReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SaveReg.ForeColor = System.Drawing.Color.Transparent
        Me.btn_SaveReg.Location = New System.Drawing.Point(90, 15)
        Me.btn_SaveReg.Name = "btn_SaveReg"
        Me.btn_SaveReg.Size = New System.Drawing.Size(33, 27)
        Me.btn_SaveReg.TabIndex = 13
        Me.btn_SaveReg.TabStop = False
        Me.btn_SaveReg.Tag = ""
        Me.btn_SaveReg.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(168, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(7, 27)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.ForeColor = System.Drawing.Color.Black
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 10
        '
        'LoadBoard
        '
        Me.LoadBoard.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(613, 15)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 27)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "FPGA 0"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(696, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 27)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Unlock"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(696, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 27)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "FPGA 1"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'btn_EEPROM
        '
        Me.btn_EEPROM.BackColor = System.Drawing.Color.Transparent
        Me.btn_EEPROM.BackgroundImage = CType(resources.GetObject("btn_EEPROM.BackgroundImage"), System.Drawing.Image)
        Me.btn_EEPROM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_EEPROM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EEPROM.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_EEPROM.FlatAppearance.BorderSize = 0
        Me.btn_EEPROM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_EEPROM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_EEPROM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EEPROM.ForeColor = System.Drawing.Color.Transparent
        Me.btn_EEPROM.Location = New System.Drawing.Point(308, 14)
        Me.btn_EEPROM.Name = "btn_EEPROM"
        Me.btn_EEPROM.Size = New System.Drawing.Size(53, 27)
        Me.btn_EEPROM.TabIndex = 35
        Me.btn_EEPROM.TabStop = False
        Me.btn_EEPROM.Tag = ""
        Me.btn_EEPROM.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(260, 15)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(7, 27)
        Me.PictureBox4.TabIndex = 34
        Me.PictureBox4.TabStop = False
        '
        'btn_Factory
        '
        Me.btn_Factory.BackColor = System.Drawing.Color.Transparent
        Me.btn_Factory.BackgroundImage = CType(resources.GetObject("btn_Factory.BackgroundImage"), System.Drawing.Image)
        Me.btn_Factory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Factory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Factory.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_Factory.FlatAppearance.BorderSize = 0
        Me.btn_Factory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_Factory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_Factory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Factory.ForeColor = System.Drawing.Color.Transparent
        Me.btn_Factory.Location = New System.Drawing.Point(272, 12)
        Me.btn_Factory.Name = "btn_Factory"
        Me.btn_Factory.Size = New System.Drawing.Size(27, 27)
        Me.btn_Factory.TabIndex = 33
        Me.btn_Factory.TabStop = False
        Me.btn_Factory.Tag = ""
        Me.btn_Factory.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(262, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Register settings loaded from :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(262, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Board settings loaded from :"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(135, 41)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(137, 46)
        Me.PictureBox6.TabIndex = 36
        Me.PictureBox6.TabStop = False
        '
        'lblrf
        '
        Me.lblrf.AutoSize = True
        Me.lblrf.BackColor = System.Drawing.Color.Transparent
        Me.lblrf.Font = New System.Drawing.Font("Verdana", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrf.ForeColor = System.Drawing.Color.Gray
        Me.lblrf.Location = New System.Drawing.Point(444, 74)
        Me.lblrf.Name = "lblrf"
        Me.lblrf.Size = New System.Drawing.Size(0, 12)
        Me.lblrf.TabIndex = 40
        '
        'lblbf
        '
        Me.lblbf.AutoSize = True
        Me.lblbf.BackColor = System.Drawing.Color.Transparent
        Me.lblbf.Font = New System.Drawing.Font("Verdana", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbf.ForeColor = System.Drawing.Color.Gray
        Me.lblbf.Location = New System.Drawing.Point(431, 55)
        Me.lblbf.Name = "lblbf"
        Me.lblbf.Size = New System.Drawing.Size(0, 12)
        Me.lblbf.TabIndex = 39
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(422, 15)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(7, 27)
        Me.PictureBox5.TabIndex = 44
        Me.PictureBox5.TabStop = False
        '
        'btn_RG
        '
        Me.btn_RG.BackColor = System.Drawing.Color.Transparent
        Me.btn_RG.BackgroundImage = CType(resources.GetObject("btn_RG.BackgroundImage"), System.Drawing.Image)
        Me.btn_RG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_RG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RG.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_RG.FlatAppearance.BorderSize = 0
        Me.btn_RG.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_RG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_RG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RG.ForeColor = System.Drawing.Color.Transparent
        Me.btn_RG.Location = New System.Drawing.Point(435, 15)
        Me.btn_RG.Name = "btn_RG"
        Me.btn_RG.Size = New System.Drawing.Size(26, 27)
        Me.btn_RG.TabIndex = 43
        Me.btn_RG.TabStop = False
        Me.btn_RG.Tag = ""
        Me.btn_RG.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(370, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(7, 27)
        Me.PictureBox2.TabIndex = 42
        Me.PictureBox2.TabStop = False
        '
        'btn_Update
        '
        Me.btn_Update.BackColor = System.Drawing.Color.Transparent
        Me.btn_Update.BackgroundImage = CType(resources.GetObject("btn_Update.BackgroundImage"), System.Drawing.Image)
        Me.btn_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_Update.FlatAppearance.BorderSize = 0
        Me.btn_Update.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_Update.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Update.ForeColor = System.Drawing.Color.Transparent
        Me.btn_Update.Location = New System.Drawing.Point(383, 15)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(33, 27)
        Me.btn_Update.TabIndex = 41
        Me.btn_Update.TabStop = False
        Me.btn_Update.Tag = ""
        Me.btn_Update.UseVisualStyleBackColor = False
        '
        'btn_DS
        '
        Me.btn_DS.BackColor = System.Drawing.Color.Transparent
        Me.btn_DS.BackgroundImage = CType(resources.GetObject("btn_DS.BackgroundImage"), System.Drawing.Image)
        Me.btn_DS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_DS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DS.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_DS.FlatAppearance.BorderSize = 0
        Me.btn_DS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_DS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_DS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DS.ForeColor = System.Drawing.Color.Transparent
        Me.btn_DS.Location = New System.Drawing.Point(467, 15)
        Me.btn_DS.Name = "btn_DS"
        Me.btn_DS.Size = New System.Drawing.Size(37, 27)
        Me.btn_DS.TabIndex = 45
        Me.btn_DS.TabStop = False
        Me.btn_DS.Tag = ""
        Me.btn_DS.UseVisualStyleBackColor = False
        Me.btn_DS.Visible = False
        '
        'btn_HexGen
        '
        Me.btn_HexGen.BackColor = System.Drawing.Color.Transparent
        Me.btn_HexGen.BackgroundImage = CType(resources.GetObject("btn_HexGen.BackgroundImage"), System.Drawing.Image)
        Me.btn_HexGen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_HexGen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_HexGen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_HexGen.FlatAppearance.BorderSize = 0
        Me.btn_HexGen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_HexGen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_HexGen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_HexGen.ForeColor = System.Drawing.Color.Transparent
        Me.btn_HexGen.Location = New System.Drawing.Point(510, 15)
        Me.btn_HexGen.Name = "btn_HexGen"
        Me.btn_HexGen.Size = New System.Drawing.Size(53, 27)
        Me.btn_HexGen.TabIndex = 46
        Me.btn_HexGen.TabStop = False
        Me.btn_HexGen.Tag = ""
        Me.btn_HexGen.UseVisualStyleBackColor = False
        '
        'frm_Tools
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(785, 95)
        Me.Controls.Add(Me.btn_HexGen)
        Me.Controls.Add(Me.btn_DS)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.btn_RG)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.lblrf)
        Me.Controls.Add(Me.lblbf)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_EEPROM)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.btn_Factory)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_SaveReg)
        Me.Controls.Add(Me.btn_LoadReg)
        Me.Controls.Add(Me.btn_LoadBoard)
        Me.Controls.Add(Me.btn_SaveBoard)
        Me.Controls.Add(Me.PictureBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Tools"
        Me.ShowInTaskbar = False
        Me.Text = "frm_Tools_Dash"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_SaveBoard As System.Windows.Forms.Button
    Friend WithEvents btn_LoadBoard As System.Windows.Forms.Button
    Friend WithEvents btn_LoadReg As System.Windows.Forms.Button
    Friend WithEvents btn_SaveReg As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveBoard As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LoadBoard As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_EEPROM As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Factory As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblrf As System.Windows.Forms.Label
    Friend WithEvents lblbf As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_RG As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents btn_DS As System.Windows.Forms.Button
    Friend WithEvents btn_HexGen As System.Windows.Forms.Button
End Class
