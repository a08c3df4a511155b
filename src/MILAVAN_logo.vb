Public Class MILAVAN_logo

End Class
