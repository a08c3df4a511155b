Public Class MILAVAN_Koment

End Class
