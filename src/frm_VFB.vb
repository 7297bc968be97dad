Public Class frm_VFB
    Inherits System.Windows.Forms.Form

End Class
