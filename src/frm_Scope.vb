Public Class frm_Scope
    Inherits System.Windows.Forms.Form

End Class
