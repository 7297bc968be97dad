<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Indicators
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
        Me.lbl_OPV = New System.Windows.Forms.Label()
        Me.lbl_IPP = New System.Windows.Forms.Label()
        Me.lbl_Temp = New System.Windows.Forms.Label()
        Me.lbl_IPFreq = New System.Windows.Forms.Label()
        Me.lbl_First_Flag = New System.Windows.Forms.Label()
        Me.lbl_Previous_Flag = New System.Windows.Forms.Label()
        Me.flp_Flags = New System.Windows.Forms.FlowLayoutPanel()
        Me.btn_ClearFaults = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_IPV
        '
        Me.lbl_IPV.Location = New System.Drawing.Point(20, 20)
        Me.lbl_IPV.Name = "lbl_IPV"
        Me.lbl_IPV.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPI
        '
        Me.lbl_IPI.Location = New System.Drawing.Point(20, 48)
        Me.lbl_IPI.Name = "lbl_IPI"
        Me.lbl_IPI.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_OPV
        '
        Me.lbl_OPV.Location = New System.Drawing.Point(20, 76)
        Me.lbl_OPV.Name = "lbl_OPV"
        Me.lbl_OPV.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPP
        '
        Me.lbl_IPP.Location = New System.Drawing.Point(20, 104)
        Me.lbl_IPP.Name = "lbl_IPP"
        Me.lbl_IPP.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_Temp
        '
        Me.lbl_Temp.Location = New System.Drawing.Point(20, 132)
        Me.lbl_Temp.Name = "lbl_Temp"
        Me.lbl_Temp.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_IPFreq
        '
        Me.lbl_IPFreq.Location = New System.Drawing.Point(20, 160)
        Me.lbl_IPFreq.Name = "lbl_IPFreq"
        Me.lbl_IPFreq.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_First_Flag
        '
        Me.lbl_First_Flag.Location = New System.Drawing.Point(20, 188)
        Me.lbl_First_Flag.Name = "lbl_First_Flag"
        Me.lbl_First_Flag.Size = New System.Drawing.Size(250, 20)
        '
        'lbl_Previous_Flag
        '
        Me.lbl_Previous_Flag.Location = New System.Drawing.Point(20, 216)
        Me.lbl_Previous_Flag.Name = "lbl_Previous_Flag"
        Me.lbl_Previous_Flag.Size = New System.Drawing.Size(250, 20)
        '
        'flp_Flags
        '
        Me.flp_Flags.AutoScroll = True
        Me.flp_Flags.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flp_Flags.Location = New System.Drawing.Point(290, 20)
        Me.flp_Flags.Name = "flp_Flags"
        Me.flp_Flags.Size = New System.Drawing.Size(690, 440)
        '
        'btn_ClearFaults
        '
        Me.btn_ClearFaults.Location = New System.Drawing.Point(20, 480)
        Me.btn_ClearFaults.Name = "btn_ClearFaults"
        Me.btn_ClearFaults.Size = New System.Drawing.Size(100, 30)
        Me.btn_ClearFaults.Text = "Clear Faults"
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
        Me.Timer1.Interval = 1000
        '
        'frm_Indicators
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.lbl_IPV)
        Me.Controls.Add(Me.lbl_IPI)
        Me.Controls.Add(Me.lbl_OPV)
        Me.Controls.Add(Me.lbl_IPP)
        Me.Controls.Add(Me.lbl_Temp)
        Me.Controls.Add(Me.lbl_IPFreq)
        Me.Controls.Add(Me.lbl_First_Flag)
        Me.Controls.Add(Me.lbl_Previous_Flag)
        Me.Controls.Add(Me.flp_Flags)
        Me.Controls.Add(Me.btn_ClearFaults)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Indicators"
        Me.Text = "Flags and Readings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_IPV As System.Windows.Forms.Label
    Friend WithEvents lbl_IPI As System.Windows.Forms.Label
    Friend WithEvents lbl_OPV As System.Windows.Forms.Label
    Friend WithEvents lbl_IPP As System.Windows.Forms.Label
    Friend WithEvents lbl_Temp As System.Windows.Forms.Label
    Friend WithEvents lbl_IPFreq As System.Windows.Forms.Label
    Friend WithEvents lbl_First_Flag As System.Windows.Forms.Label
    Friend WithEvents lbl_Previous_Flag As System.Windows.Forms.Label
    Friend WithEvents flp_Flags As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btn_ClearFaults As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
