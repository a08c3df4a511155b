Public Class MILAVAN_Pytanie3

End Class
