''' <summary>
''' Temperature Settings: "OT FAULT", "OT WARN".
''' </summary>
Public Class frm_Temp
    Inherits frm_Settings

    ''' <summary>
    ''' Settings is filled after InitializeComponent, because each Setting keeps the text box itself
    ''' and Get_Values reads its Text.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Settings = {
            New Setting("OT FAULT", txbx_OT_FAULT, Function(id) OT_FAULT(id), Sub(id, value) OT_FAULT(id) = value),
            New Setting("OT WARN", txbx_OT_WARN, Function(id) OT_WARN(id), Sub(id, value) OT_WARN(id) = value)
        }
    End Sub

End Class
