<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Scope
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pic_Scope = New System.Windows.Forms.PictureBox()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'pic_Scope
        '
        Me.pic_Scope.BackColor = System.Drawing.Color.Black
        Me.pic_Scope.Location = New System.Drawing.Point(20, 20)
        Me.pic_Scope.Name = "pic_Scope"
        Me.pic_Scope.Size = New System.Drawing.Size(960, 450)
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(880, 480)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(100, 30)
        Me.btn_Close.Text = "Close"
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'frm_Scope
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.pic_Scope)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Scope"
        Me.Text = "Scope"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pic_Scope As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
