Public Class MILAVAN_F627

End Class
