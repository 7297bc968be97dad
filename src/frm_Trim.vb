''' <summary>
''' Trim Settings: "RTD G Trim", "RTD O Trim", "VFB G Trim", "VAC G Trim", "VAC O Trim", "CS G Trim", "CS O Trim", "PIN G Trim", "PIN O Trim", "PIN2 G Trim", "PIN2 O Trim".
''' </summary>
Public Class frm_Trim
    Inherits frm_Settings

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Settings = {
            New Setting("RTD G Trim", txbx_RTD_G_Trim, Function(id) RTDG_Trim(id), Sub(id, value) RTDG_Trim(id) = value),
            New Setting("RTD O Trim", txbx_RTD_O_Trim, Function(id) RTDO_Trim(id), Sub(id, value) RTDO_Trim(id) = value),
            New Setting("VFB G Trim", txbx_VFB_G_Trim, Function(id) VFBG_Trim(id), Sub(id, value) VFBG_Trim(id) = value),
            New Setting("VAC G Trim", txbx_VAC_G_Trim, Function(id) VACG_Trim(id), Sub(id, value) VACG_Trim(id) = value),
            New Setting("VAC O Trim", txbx_VAC_O_Trim, Function(id) VACO_Trim(id), Sub(id, value) VACO_Trim(id) = value),
            New Setting("CS G Trim", txbx_CS_G_Trim, Function(id) CSG_Trim(id), Sub(id, value) CSG_Trim(id) = value),
            New Setting("CS G Trim", txbx_CS_G2_Trim, Function(id) CSG2_Trim(id), Sub(id, value) CSG2_Trim(id) = value),
            New Setting("CS O Trim", txbx_CS_O_Trim, Function(id) CSO_Trim(id), Sub(id, value) CSO_Trim(id) = value),
            New Setting("PIN G Trim", txbx_PIN_G_Trim, Function(id) PING_Trim(id), Sub(id, value) PING_Trim(id) = value),
            New Setting("PIN O Trim", txbx_PIN_O_Trim, Function(id) PINO_Trim(id), Sub(id, value) PINO_Trim(id) = value),
            New Setting("PIN2 G Trim", txbx_PIN2_G_Trim, Function(id) PIN2G_Trim(id), Sub(id, value) PIN2G_Trim(id) = value),
            New Setting("PIN2 O Trim", txbx_PIN2_O_Trim, Function(id) PIN2O_Trim(id), Sub(id, value) PIN2O_Trim(id) = value)
        }
    End Sub

End Class
