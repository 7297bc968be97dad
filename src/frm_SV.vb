Public Class frm_SV
    Inherits System.Windows.Forms.Form

End Class
