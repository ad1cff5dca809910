' main builds this form into frm12.
Public Class Form12
    Inherits System.Windows.Forms.Form
End Class
