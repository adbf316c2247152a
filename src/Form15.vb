Public Class Form15

End Class
