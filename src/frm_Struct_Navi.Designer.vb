<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Struct_Navi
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
        Me.lbl_Dev = New System.Windows.Forms.Label()
        Me.lbl_WinName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Dev
        '
        Me.lbl_Dev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Dev.Location = New System.Drawing.Point(8, 6)
        Me.lbl_Dev.Name = "lbl_Dev"
        Me.lbl_Dev.Size = New System.Drawing.Size(120, 18)
        Me.lbl_Dev.TabIndex = 0
        '
        'lbl_WinName
        '
        Me.lbl_WinName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lbl_WinName.Location = New System.Drawing.Point(130, 6)
        Me.lbl_WinName.Name = "lbl_WinName"
        Me.lbl_WinName.Size = New System.Drawing.Size(400, 18)
        Me.lbl_WinName.TabIndex = 1
        '
        'frm_Struct_Navi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 30)
        Me.Controls.Add(Me.lbl_WinName)
        Me.Controls.Add(Me.lbl_Dev)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Struct_Navi"
        Me.ShowInTaskbar = False
        Me.Text = "frm_Struct_Navi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_WinName As System.Windows.Forms.Label
End Class
