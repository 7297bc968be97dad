''' <summary>
''' Soft Start Settings: "SS Start", "SS Time", "INR Start", "SS Loop", "AC Loss".
''' </summary>
Public Class frm_SS
    Inherits frm_Settings

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Settings = {
            New Setting("SS Start", cmb_SS_Start, Function(id) SSS(id), Sub(id, value) SSS(id) = value),
            New Setting("SS Time", cmb_SS_Time, Function(id) SST(id), Sub(id, value) SST(id) = value),
            New Setting("INR Start", cmb_INR_Start, Function(id) INRS(id), Sub(id, value) INRS(id) = value),
            New Setting("SS Loop", cmb_SS_Loop, Function(id) SSL(id), Sub(id, value) SSL(id) = value),
            New Setting("AC Loss", cmb_AC_Loss, Function(id) AC_Loss(id), Sub(id, value) AC_Loss(id) = value)
        }
    End Sub

End Class
