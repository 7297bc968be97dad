<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.tmr_Resize = New System.Windows.Forms.Timer(Me.components)
        Me.imlst_Buttons = New System.Windows.Forms.ImageList(Me.components)
        Me.imlst_Unlock = New System.Windows.Forms.ImageList(Me.components)
        Me.imlst_EEPROM = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imlst_Buttons
        '
        Me.imlst_Buttons.ImageStream = CType(resources.GetObject("imlst_Buttons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlst_Buttons.TransparentColor = System.Drawing.Color.Transparent
        Me.imlst_Buttons.Images.SetKeyName(0, "apply_red.jpg")
        Me.imlst_Buttons.Images.SetKeyName(1, "apply_blue.jpg")
        '
        'imlst_Unlock
        '
        Me.imlst_Unlock.ImageStream = CType(resources.GetObject("imlst_Unlock.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlst_Unlock.TransparentColor = System.Drawing.Color.Transparent
        Me.imlst_Unlock.Images.SetKeyName(0, "lock.jpg")
        Me.imlst_Unlock.Images.SetKeyName(1, "unlock.jpg")
        '
        'imlst_EEPROM
        '
        Me.imlst_EEPROM.ImageStream = CType(resources.GetObject("imlst_EEPROM.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlst_EEPROM.TransparentColor = System.Drawing.Color.Transparent
        Me.imlst_EEPROM.Images.SetKeyName(0, "program-eeprom2.jpg")
        Me.imlst_EEPROM.Images.SetKeyName(1, "program-eepromC.jpg")
        Me.imlst_EEPROM.Images.SetKeyName(2, "program-eepromb.jpg")
        Me.imlst_EEPROM.Images.SetKeyName(3, "program-eeprombC.jpg")
        '
        'frm_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1022, 716)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DortaTor, Inc. - ADP1047 - ADP1048 - Digital Power Factor Correction"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmr_Resize As System.Windows.Forms.Timer
    Friend WithEvents imlst_Buttons As System.Windows.Forms.ImageList
    Friend WithEvents imlst_Unlock As System.Windows.Forms.ImageList
    Friend WithEvents imlst_EEPROM As System.Windows.Forms.ImageList

End Class
