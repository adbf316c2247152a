Partial Public Class Form22
    Inherits System.Windows.Forms.Form
End Class
