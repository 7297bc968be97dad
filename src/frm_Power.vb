Public Class frm_Power
    Inherits System.Windows.Forms.Form

End Class
