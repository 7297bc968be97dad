Public Class frm_Temp
    Inherits System.Windows.Forms.Form

End Class
