Module MILAVAN_Belka

    Public Sub Belka_Intrf()
    End Sub

    Public Sub BelkaR(ByVal Tryb As Integer, ByRef NP As Integer, ByRef NL As Integer, ByRef NR As Integer, ByVal MG_RR() As Integer, ByVal MG_SW(,) As Single, ByVal MG_DS(,) As Single, ByVal MG_MP() As Single, ByVal MG_RE(,) As Single, ByVal MG_UG(,) As Single, ByVal MG_UGP(,,) As Single, ByVal MG_MPP(,,) As Single)
    End Sub

End Module
