' main builds this form into frm6; no screen opens it.
Public Class Form6
    Inherits System.Windows.Forms.Form
End Class
