Public Class frm_Filter
    Inherits System.Windows.Forms.Form

End Class
