''' <summary>
''' Shows where the user is: the device and the window that Label_Refresh last set.
''' </summary>
Public Class frm_Struct_Navi

End Class
