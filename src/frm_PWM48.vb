Public Class frm_PWM48
    Inherits System.Windows.Forms.Form

End Class
