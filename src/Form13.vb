' main builds this form into frm13; no screen opens it.
Public Class Form13
    Inherits System.Windows.Forms.Form
End Class
