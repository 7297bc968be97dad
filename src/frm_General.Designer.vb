<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_General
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_General))
        Me.swf_General = New AxShockwaveFlashObjects.AxShockwaveFlash()
        CType(Me.swf_General, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swf_General
        '
        Me.swf_General.Enabled = True
        Me.swf_General.Location = New System.Drawing.Point(0, 0)
        Me.swf_General.Name = "swf_General"
        Me.swf_General.OcxState = CType(resources.GetObject("swf_General.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swf_General.Size = New System.Drawing.Size(1000, 524)
        Me.swf_General.TabIndex = 0
        '
        'frm_General
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.swf_General)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_General"
        Me.Text = "frm_General"
        CType(Me.swf_General, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents swf_General As AxShockwaveFlashObjects.AxShockwaveFlash
End Class
