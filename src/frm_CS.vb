Public Class frm_CS
    Inherits System.Windows.Forms.Form

End Class
