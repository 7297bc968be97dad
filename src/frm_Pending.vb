' A bare stand-in for frm_VAC while its own file stays out of the build: its missing members come
' with the issue "VAC, General, Flag and Monitor windows".
Public Class frm_VAC
    Inherits System.Windows.Forms.Form
End Class
