Public Class Display

End Class
