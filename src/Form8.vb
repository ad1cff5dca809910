' main builds this form into frm8; no screen opens it.
Public Class Form8
    Inherits System.Windows.Forms.Form
End Class
