<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Setup_Main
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
        Me.btn_Monitor = New System.Windows.Forms.Button()
        Me.btn_Registers = New System.Windows.Forms.Button()
        Me.btn_PWM = New System.Windows.Forms.Button()
        Me.btn_Flags = New System.Windows.Forms.Button()
        Me.btn_EEPROM = New System.Windows.Forms.Button()
        Me.btn_VAC = New System.Windows.Forms.Button()
        Me.btn_SS = New System.Windows.Forms.Button()
        Me.btn_VFB = New System.Windows.Forms.Button()
        Me.btn_CS = New System.Windows.Forms.Button()
        Me.btn_General = New System.Windows.Forms.Button()
        Me.btn_Power = New System.Windows.Forms.Button()
        Me.btn_Trim = New System.Windows.Forms.Button()
        Me.btn_SV = New System.Windows.Forms.Button()
        Me.btn_Temp = New System.Windows.Forms.Button()
        Me.btn_Filter = New System.Windows.Forms.Button()
        Me.btn_Indicators = New System.Windows.Forms.Button()
        Me.btn_Scope = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Monitor
        '
        Me.btn_Monitor.Location = New System.Drawing.Point(20, 20)
        Me.btn_Monitor.Name = "btn_Monitor"
        Me.btn_Monitor.Size = New System.Drawing.Size(170, 45)
        Me.btn_Monitor.TabIndex = 0
        Me.btn_Monitor.Tag = "Monitor"
        Me.btn_Monitor.Text = "Monitor"
        '
        'btn_Registers
        '
        Me.btn_Registers.Location = New System.Drawing.Point(210, 20)
        Me.btn_Registers.Name = "btn_Registers"
        Me.btn_Registers.Size = New System.Drawing.Size(170, 45)
        Me.btn_Registers.TabIndex = 1
        Me.btn_Registers.Tag = "Registers"
        Me.btn_Registers.Text = "Register Map"
        '
        'btn_PWM
        '
        Me.btn_PWM.Location = New System.Drawing.Point(400, 20)
        Me.btn_PWM.Name = "btn_PWM"
        Me.btn_PWM.Size = New System.Drawing.Size(170, 45)
        Me.btn_PWM.TabIndex = 2
        Me.btn_PWM.Tag = "PWM SR"
        Me.btn_PWM.Text = "PWM Settings"
        '
        'btn_Flags
        '
        Me.btn_Flags.Location = New System.Drawing.Point(590, 20)
        Me.btn_Flags.Name = "btn_Flags"
        Me.btn_Flags.Size = New System.Drawing.Size(170, 45)
        Me.btn_Flags.TabIndex = 3
        Me.btn_Flags.Tag = "Flags"
        Me.btn_Flags.Text = "Flag Settings"
        '
        'btn_EEPROM
        '
        Me.btn_EEPROM.Location = New System.Drawing.Point(780, 20)
        Me.btn_EEPROM.Name = "btn_EEPROM"
        Me.btn_EEPROM.Size = New System.Drawing.Size(170, 45)
        Me.btn_EEPROM.TabIndex = 4
        Me.btn_EEPROM.Tag = "EEPROM"
        Me.btn_EEPROM.Text = "EEPROM Access"
        '
        'btn_VAC
        '
        Me.btn_VAC.Location = New System.Drawing.Point(20, 80)
        Me.btn_VAC.Name = "btn_VAC"
        Me.btn_VAC.Size = New System.Drawing.Size(170, 45)
        Me.btn_VAC.TabIndex = 5
        Me.btn_VAC.Tag = "VAC"
        Me.btn_VAC.Text = "VAC Settings"
        '
        'btn_SS
        '
        Me.btn_SS.Location = New System.Drawing.Point(210, 80)
        Me.btn_SS.Name = "btn_SS"
        Me.btn_SS.Size = New System.Drawing.Size(170, 45)
        Me.btn_SS.TabIndex = 6
        Me.btn_SS.Tag = "SS"
        Me.btn_SS.Text = "Soft Start"
        '
        'btn_VFB
        '
        Me.btn_VFB.Location = New System.Drawing.Point(400, 80)
        Me.btn_VFB.Name = "btn_VFB"
        Me.btn_VFB.Size = New System.Drawing.Size(170, 45)
        Me.btn_VFB.TabIndex = 7
        Me.btn_VFB.Tag = "VFB"
        Me.btn_VFB.Text = "VFB Settings"
        '
        'btn_CS
        '
        Me.btn_CS.Location = New System.Drawing.Point(590, 80)
        Me.btn_CS.Name = "btn_CS"
        Me.btn_CS.Size = New System.Drawing.Size(170, 45)
        Me.btn_CS.TabIndex = 8
        Me.btn_CS.Tag = "CS"
        Me.btn_CS.Text = "Current Settings"
        '
        'btn_General
        '
        Me.btn_General.Location = New System.Drawing.Point(780, 80)
        Me.btn_General.Name = "btn_General"
        Me.btn_General.Size = New System.Drawing.Size(170, 45)
        Me.btn_General.TabIndex = 9
        Me.btn_General.Tag = "General"
        Me.btn_General.Text = "General Settings"
        '
        'btn_Power
        '
        Me.btn_Power.Location = New System.Drawing.Point(20, 140)
        Me.btn_Power.Name = "btn_Power"
        Me.btn_Power.Size = New System.Drawing.Size(170, 45)
        Me.btn_Power.TabIndex = 10
        Me.btn_Power.Tag = "Power"
        Me.btn_Power.Text = "Power Settings"
        '
        'btn_Trim
        '
        Me.btn_Trim.Location = New System.Drawing.Point(210, 140)
        Me.btn_Trim.Name = "btn_Trim"
        Me.btn_Trim.Size = New System.Drawing.Size(170, 45)
        Me.btn_Trim.TabIndex = 11
        Me.btn_Trim.Tag = "Trim"
        Me.btn_Trim.Text = "Trim Settings"
        '
        'btn_SV
        '
        Me.btn_SV.Location = New System.Drawing.Point(400, 140)
        Me.btn_SV.Name = "btn_SV"
        Me.btn_SV.Size = New System.Drawing.Size(170, 45)
        Me.btn_SV.TabIndex = 12
        Me.btn_SV.Tag = "SV Settings"
        Me.btn_SV.Text = "Smart Voltage"
        '
        'btn_Temp
        '
        Me.btn_Temp.Location = New System.Drawing.Point(590, 140)
        Me.btn_Temp.Name = "btn_Temp"
        Me.btn_Temp.Size = New System.Drawing.Size(170, 45)
        Me.btn_Temp.TabIndex = 13
        Me.btn_Temp.Tag = "Temp Settings"
        Me.btn_Temp.Text = "Temperature"
        '
        'btn_Filter
        '
        Me.btn_Filter.Location = New System.Drawing.Point(780, 140)
        Me.btn_Filter.Name = "btn_Filter"
        Me.btn_Filter.Size = New System.Drawing.Size(170, 45)
        Me.btn_Filter.TabIndex = 14
        Me.btn_Filter.Tag = "Filter_Settings"
        Me.btn_Filter.Text = "Filter Settings"
        '
        'btn_Indicators
        '
        Me.btn_Indicators.Location = New System.Drawing.Point(20, 200)
        Me.btn_Indicators.Name = "btn_Indicators"
        Me.btn_Indicators.Size = New System.Drawing.Size(170, 45)
        Me.btn_Indicators.TabIndex = 15
        Me.btn_Indicators.Tag = "Indicators"
        Me.btn_Indicators.Text = "Flags and Readings"
        '
        'btn_Scope
        '
        Me.btn_Scope.Location = New System.Drawing.Point(210, 200)
        Me.btn_Scope.Name = "btn_Scope"
        Me.btn_Scope.Size = New System.Drawing.Size(170, 45)
        Me.btn_Scope.TabIndex = 16
        Me.btn_Scope.Tag = "Scope"
        Me.btn_Scope.Text = "Scope"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(900, 480)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 30)
        Me.btn_Close.TabIndex = 17
        Me.btn_Close.Text = "Close"
        '
        'frm_Setup_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.btn_Monitor)
        Me.Controls.Add(Me.btn_Registers)
        Me.Controls.Add(Me.btn_PWM)
        Me.Controls.Add(Me.btn_Flags)
        Me.Controls.Add(Me.btn_EEPROM)
        Me.Controls.Add(Me.btn_VAC)
        Me.Controls.Add(Me.btn_SS)
        Me.Controls.Add(Me.btn_VFB)
        Me.Controls.Add(Me.btn_CS)
        Me.Controls.Add(Me.btn_General)
        Me.Controls.Add(Me.btn_Power)
        Me.Controls.Add(Me.btn_Trim)
        Me.Controls.Add(Me.btn_SV)
        Me.Controls.Add(Me.btn_Temp)
        Me.Controls.Add(Me.btn_Filter)
        Me.Controls.Add(Me.btn_Indicators)
        Me.Controls.Add(Me.btn_Scope)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Setup_Main"
        Me.Text = "Setup"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Monitor As System.Windows.Forms.Button
    Friend WithEvents btn_Registers As System.Windows.Forms.Button
    Friend WithEvents btn_PWM As System.Windows.Forms.Button
    Friend WithEvents btn_Flags As System.Windows.Forms.Button
    Friend WithEvents btn_EEPROM As System.Windows.Forms.Button
    Friend WithEvents btn_VAC As System.Windows.Forms.Button
    Friend WithEvents btn_SS As System.Windows.Forms.Button
    Friend WithEvents btn_VFB As System.Windows.Forms.Button
    Friend WithEvents btn_CS As System.Windows.Forms.Button
    Friend WithEvents btn_General As System.Windows.Forms.Button
    Friend WithEvents btn_Power As System.Windows.Forms.Button
    Friend WithEvents btn_Trim As System.Windows.Forms.Button
    Friend WithEvents btn_SV As System.Windows.Forms.Button
    Friend WithEvents btn_Temp As System.Windows.Forms.Button
    Friend WithEvents btn_Filter As System.Windows.Forms.Button
    Friend WithEvents btn_Indicators As System.Windows.Forms.Button
    Friend WithEvents btn_Scope As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
