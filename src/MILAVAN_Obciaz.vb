Public Class MILAVAN_Obciaz

End Class
