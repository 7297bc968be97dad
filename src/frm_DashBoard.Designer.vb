<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DashBoard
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
        Me.lbl_IPV = New System.Windows.Forms.Label()
        Me.lbl_IPI = New System.Windows.Forms.Label()
        Me.lbl_IPP = New System.Windows.Forms.Label()
        Me.lbl_OPV = New System.Windows.Forms.Label()
        Me.lbl_Temp = New System.Windows.Forms.Label()
        Me.lbl_IPFreq = New System.Windows.Forms.Label()
        Me.lbl_First_Flag = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lbl_IPV
        '
        Me.lbl_IPV.Location = New System.Drawing.Point(10, 10)
        Me.lbl_IPV.Name = "lbl_IPV"
        Me.lbl_IPV.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPI
        '
        Me.lbl_IPI.Location = New System.Drawing.Point(10, 35)
        Me.lbl_IPI.Name = "lbl_IPI"
        Me.lbl_IPI.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPP
        '
        Me.lbl_IPP.Location = New System.Drawing.Point(10, 60)
        Me.lbl_IPP.Name = "lbl_IPP"
        Me.lbl_IPP.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_OPV
        '
        Me.lbl_OPV.Location = New System.Drawing.Point(270, 10)
        Me.lbl_OPV.Name = "lbl_OPV"
        Me.lbl_OPV.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_Temp
        '
        Me.lbl_Temp.Location = New System.Drawing.Point(270, 35)
        Me.lbl_Temp.Name = "lbl_Temp"
        Me.lbl_Temp.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPFreq
        '
        Me.lbl_IPFreq.Location = New System.Drawing.Point(270, 60)
        Me.lbl_IPFreq.Name = "lbl_IPFreq"
        Me.lbl_IPFreq.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_First_Flag
        '
        Me.lbl_First_Flag.Location = New System.Drawing.Point(530, 10)
        Me.lbl_First_Flag.Name = "lbl_First_Flag"
        Me.lbl_First_Flag.Size = New System.Drawing.Size(250, 20)
        '
        'frm_DashBoard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(785, 95)
        Me.Controls.Add(Me.lbl_IPV)
        Me.Controls.Add(Me.lbl_IPI)
        Me.Controls.Add(Me.lbl_IPP)
        Me.Controls.Add(Me.lbl_OPV)
        Me.Controls.Add(Me.lbl_Temp)
        Me.Controls.Add(Me.lbl_IPFreq)
        Me.Controls.Add(Me.lbl_First_Flag)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_DashBoard"
        Me.ShowInTaskbar = False
        Me.Text = "frm_DashBoard"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_IPV As System.Windows.Forms.Label
    Friend WithEvents lbl_IPI As System.Windows.Forms.Label
    Friend WithEvents lbl_IPP As System.Windows.Forms.Label
    Friend WithEvents lbl_OPV As System.Windows.Forms.Label
    Friend WithEvents lbl_Temp As System.Windows.Forms.Label
    Friend WithEvents lbl_IPFreq As System.Windows.Forms.Label
    Friend WithEvents lbl_First_Flag As System.Windows.Forms.Label
End Class
