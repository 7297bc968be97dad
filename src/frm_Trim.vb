Public Class frm_Trim
    Inherits System.Windows.Forms.Form

End Class
