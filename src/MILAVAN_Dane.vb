Public Class MILAVAN_Dane

End Class
