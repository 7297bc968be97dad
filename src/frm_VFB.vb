''' <summary>
''' VFB Settings: "VOUT_Set", "vfbaovf thresh", "vfbaovf hyst", "vfbaovw thresh", "vfbuvf thresh", "UV_warn thresh", "vfbfovr thresh", "vfbfovf thresh".
''' </summary>
Public Class frm_VFB
    Inherits frm_Settings

    Public Sub New()
        ' The base constructor leaves Settings empty; it is filled below once the text boxes
        ' exist.
        MyBase.New()
        InitializeComponent()
        ' Get_Val runs once per name, in this order, and the first failure leaves every control
        ' unchanged. Apply_Changes writes changed cases in this order too, so a changed VOUT_Set
        ' goes out before any threshold.
        Settings = {
            New Setting("VOUT_Set", txbx_VOUT_Set, Function(id) VOUT_Set(id), Sub(id, value) VOUT_Set(id) = value),
            New Setting("vfbaovf thresh", txbx_vfbaovf_thresh, Function(id) VFBAOVF(id), Sub(id, value) VFBAOVF(id) = value),
            New Setting("vfbaovf hyst", txbx_vfbaovf_hyst, Function(id) VFBAOVF_hys(id), Sub(id, value) VFBAOVF_hys(id) = value),
            New Setting("vfbaovw thresh", txbx_vfbaovw_thresh, Function(id) VFBAOVW(id), Sub(id, value) VFBAOVW(id) = value),
            New Setting("vfbuvf thresh", txbx_vfbuvf_thresh, Function(id) VFBUVF(id), Sub(id, value) VFBUVF(id) = value),
            New Setting("UV_warn thresh", txbx_UV_warn_thresh, Function(id) UVWarn(id), Sub(id, value) UVWarn(id) = value),
            New Setting("vfbfovr thresh", txbx_vfbfovr_thresh, Function(id) VFBFOVR(id), Sub(id, value) VFBFOVR(id) = value),
            New Setting("vfbfovf thresh", txbx_vfbfovf_thresh, Function(id) VFBFOVF(id), Sub(id, value) VFBFOVF(id) = value)
        }
    End Sub

End Class
