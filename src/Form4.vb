' main builds this form into frm4; no screen opens it.
Public Class Form4
    Inherits System.Windows.Forms.Form
End Class
