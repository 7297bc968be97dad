' Bare stand-ins for frm_PWM and frm_VAC while their own files stay out of the build: their
' missing members come with the issues "PWM Settings windows" and "VAC, General, Flag and
' Monitor windows".
Public Class frm_PWM
    Inherits System.Windows.Forms.Form
End Class

Public Class frm_VAC
    Inherits System.Windows.Forms.Form
End Class
