''' <summary>
''' Power Settings: "PIN Settings", "pinopw thresh", "low p thresh", "low p thresh hyst", "Phase_Shed".
''' </summary>
Public Class frm_Power
    Inherits frm_Settings

    ''' <summary>
    ''' Ties each Power setting name to its control and to the per-device value it reads and writes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Filled after InitializeComponent so the control fields exist. Each getter and setter
        ' works on index id only when it is called, so nothing is read at construction.
        Settings = {
            New Setting("PIN Settings", txbx_PIN_Settings, Function(id) PIN_Settings_Exponent(id), Sub(id, value) PIN_Settings_Exponent(id) = value),
            New Setting("pinopw thresh", txbx_pinopw_thresh, Function(id) PINOPW(id), Sub(id, value) PINOPW(id) = value),
            New Setting("low p thresh", txbx_low_p_thresh, Function(id) Low_P_thresh(id), Sub(id, value) Low_P_thresh(id) = value),
            New Setting("low p thresh hyst", txbx_low_p_thresh_hyst, Function(id) Low_P_thresh_hyst(id), Sub(id, value) Low_P_thresh_hyst(id) = value),
            New Setting("Phase_Shed", cmb_Phase_Shed, Function(id) Phase_Shed(id), Sub(id, value) Phase_Shed(id) = value)
        }
    End Sub

End Class
