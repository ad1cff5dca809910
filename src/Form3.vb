' main builds this form into frm3; no screen opens it.
Public Class Form3
    Inherits System.Windows.Forms.Form
End Class
