Partial Public Class Form20
    Inherits System.Windows.Forms.Form
End Class
