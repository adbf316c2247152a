Public Class Form19

End Class
