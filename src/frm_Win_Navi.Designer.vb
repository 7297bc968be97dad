<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Win_Navi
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
        Me.lst_Win = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lst_Win
        '
        Me.lst_Win.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lst_Win.ColumnWidth = 240
        Me.lst_Win.MultiColumn = True
        Me.lst_Win.Name = "lst_Win"
        Me.lst_Win.TabIndex = 0
        '
        'frm_Win_Navi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 60)
        Me.Controls.Add(Me.lst_Win)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Win_Navi"
        Me.ShowInTaskbar = False
        Me.Text = "frm_Win_Navi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lst_Win As System.Windows.Forms.ListBox
End Class
