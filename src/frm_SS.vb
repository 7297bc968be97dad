Public Class frm_SS
    Inherits System.Windows.Forms.Form

End Class
