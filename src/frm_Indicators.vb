Public Class frm_Indicators
    Inherits System.Windows.Forms.Form

End Class
