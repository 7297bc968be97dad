''' <summary>
''' Current Settings: "CS Range", "csaocf thresh", "csaocw thresh", "csfocf thresh", "ILIM Sense".
''' </summary>
Public Class frm_CS
    Inherits frm_Settings

    ''' <summary>
    ''' Builds the window's list of Setting entries, each pairing a setting name with its control
    ''' and a getter and setter over the per-device value for a given id.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Settings must be filled after InitializeComponent, since the control fields are Nothing
        ' until it runs; each lambda reads or writes slot id when called.
        Settings = {
            New Setting("CS Range", cmb_CS_Range, Function(id) CS_Range_Reg(id), Sub(id, value) CS_Range_Reg(id) = value),
            New Setting("csaocf thresh", txbx_csaocf_thresh, Function(id) CSAOCPF(id), Sub(id, value) CSAOCPF(id) = value),
            New Setting("csaocw thresh", txbx_csaocw_thresh, Function(id) CSAOCPW(id), Sub(id, value) CSAOCPW(id) = value),
            New Setting("csfocf thresh", cmb_csfocf_thresh, Function(id) CSFOCPF_reg(id), Sub(id, value) CSFOCPF_reg(id) = value),
            New Setting("ILIM Sense", cmb_ILIM_Sense, Function(id) ILIM_Sense(id), Sub(id, value) ILIM_Sense(id) = value)
        }
    End Sub

End Class
