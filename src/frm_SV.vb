''' <summary>
''' Smart Voltage Settings: "Smart volt", "VOLL thresh", "VOLH thresh", "VOHL thresh", "VOHH thresh", "VOSH thresh", "VOP1 thresh", "VOP2 thresh".
''' </summary>
Public Class frm_SV
    Inherits frm_Settings

    ''' <summary>
    ''' Ties each Smart Voltage setting name to its control and to the per-device value it reads and
    ''' writes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Filled after InitializeComponent, because until then the combo and text box fields are
        ' Nothing. Each lambda reads or writes the array slot for the id it is given, at the time
        ' it is called.
        Settings = {
            New Setting("Smart volt", cmb_Smart_volt, Function(id) Smart_voltage_e(id), Sub(id, value) Smart_voltage_e(id) = value),
            New Setting("VOLL thresh", txbx_VOLL_thresh, Function(id) VOLL(id), Sub(id, value) VOLL(id) = value),
            New Setting("VOLH thresh", txbx_VOLH_thresh, Function(id) VOLH(id), Sub(id, value) VOLH(id) = value),
            New Setting("VOHL thresh", txbx_VOHL_thresh, Function(id) VOHL(id), Sub(id, value) VOHL(id) = value),
            New Setting("VOHH thresh", txbx_VOHH_thresh, Function(id) VOHH(id), Sub(id, value) VOHH(id) = value),
            New Setting("VOSH thresh", txbx_VOSH_thresh, Function(id) VOSH(id), Sub(id, value) VOSH(id) = value),
            New Setting("VOP1 thresh", txbx_VOP1_thresh, Function(id) VOP1(id), Sub(id, value) VOP1(id) = value),
            New Setting("VOP2 thresh", txbx_VOP2_thresh, Function(id) VOP2(id), Sub(id, value) VOP2(id) = value)
        }
    End Sub

End Class
