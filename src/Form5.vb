' main builds this form into frm5; no screen opens it.
Public Class Form5
    Inherits System.Windows.Forms.Form
End Class
