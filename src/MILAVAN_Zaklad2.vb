Public Class MILAVAN_Zaklad2

End Class
