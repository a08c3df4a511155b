Public Class MILAVAN_Wykres

End Class
