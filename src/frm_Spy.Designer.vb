<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Spy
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ckbx_Read = New System.Windows.Forms.CheckBox()
        Me.ckbx_Write = New System.Windows.Forms.CheckBox()
        Me.ckbx_Pause = New System.Windows.Forms.CheckBox()
        Me.lv = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'ckbx_Read
        '
        Me.ckbx_Read.Checked = True
        Me.ckbx_Read.Location = New System.Drawing.Point(10, 8)
        Me.ckbx_Read.Name = "ckbx_Read"
        Me.ckbx_Read.Size = New System.Drawing.Size(70, 20)
        Me.ckbx_Read.TabIndex = 0
        Me.ckbx_Read.Text = "Read"
        '
        'ckbx_Write
        '
        Me.ckbx_Write.Checked = True
        Me.ckbx_Write.Location = New System.Drawing.Point(90, 8)
        Me.ckbx_Write.Name = "ckbx_Write"
        Me.ckbx_Write.Size = New System.Drawing.Size(70, 20)
        Me.ckbx_Write.TabIndex = 1
        Me.ckbx_Write.Text = "Write"
        '
        'ckbx_Pause
        '
        Me.ckbx_Pause.Location = New System.Drawing.Point(170, 8)
        Me.ckbx_Pause.Name = "ckbx_Pause"
        Me.ckbx_Pause.Size = New System.Drawing.Size(70, 20)
        Me.ckbx_Pause.TabIndex = 2
        Me.ckbx_Pause.Text = "Pause"
        '
        'lv
        '
        Me.lv.Columns.Add("Device", 60)
        Me.lv.Columns.Add("Address", 60)
        Me.lv.Columns.Add("Command", 70)
        Me.lv.Columns.Add("Type", 45)
        Me.lv.Columns.Add("Register", 70)
        Me.lv.Columns.Add("Bits", 50)
        Me.lv.Columns.Add("Data", 60)
        Me.lv.FullRowSelect = True
        Me.lv.Location = New System.Drawing.Point(10, 35)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(435, 400)
        Me.lv.TabIndex = 4
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'frm_Spy
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(455, 445)
        Me.Controls.Add(Me.ckbx_Read)
        Me.Controls.Add(Me.ckbx_Write)
        Me.Controls.Add(Me.ckbx_Pause)
        Me.Controls.Add(Me.lv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Spy"
        Me.Text = "I2C Spy"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ckbx_Read As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_Write As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx_Pause As System.Windows.Forms.CheckBox
    Friend WithEvents lv As System.Windows.Forms.ListView
End Class
