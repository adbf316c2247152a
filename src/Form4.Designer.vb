Partial Public Class Form4
    Inherits System.Windows.Forms.Form
End Class
