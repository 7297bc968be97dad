<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Devices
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
        Me.lv_Devices = New System.Windows.Forms.ListView()
        Me.col_ID = New System.Windows.Forms.ColumnHeader()
        Me.col_Address = New System.Windows.Forms.ColumnHeader()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.lbl_Info = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Info
        '
        Me.lbl_Info.Location = New System.Drawing.Point(10, 8)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(400, 20)
        Me.lbl_Info.Text = "Scanning for devices..."
        '
        'lv_Devices
        '
        Me.lv_Devices.CheckBoxes = True
        Me.lv_Devices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_ID, Me.col_Address})
        Me.lv_Devices.FullRowSelect = True
        Me.lv_Devices.Location = New System.Drawing.Point(10, 32)
        Me.lv_Devices.Name = "lv_Devices"
        Me.lv_Devices.Size = New System.Drawing.Size(400, 160)
        Me.lv_Devices.TabIndex = 0
        Me.lv_Devices.View = System.Windows.Forms.View.Details
        '
        'col_ID
        '
        Me.col_ID.Text = "Aardvark unique ID"
        Me.col_ID.Width = 150
        '
        'col_Address
        '
        Me.col_Address.Text = "Device addresses"
        Me.col_Address.Width = 230
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(335, 200)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 25)
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "OK"
        '
        'frm_Devices
        '
        Me.AcceptButton = Me.btn_OK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.lv_Devices)
        Me.Controls.Add(Me.btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_Devices"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Devices"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv_Devices As System.Windows.Forms.ListView
    Friend WithEvents col_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_Address As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
End Class
