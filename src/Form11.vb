' main builds this form into frm11.
Public Class Form11
    Inherits System.Windows.Forms.Form
End Class
