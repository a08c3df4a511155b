Public Class MILAVAN_Uciag2

End Class
