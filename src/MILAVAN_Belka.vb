''' <summary>
''' Statics of the continuous beam, per 1 m of sheet width: loads in kN/m2 act as kN/m, moments are
''' in kNm/m, shear forces and reactions in kN/m, deflections in mm (downward positive), bending
''' moments positive where the lower side is in tension. E = 210 GPa.
''' Belka_Intrf lays the nodes on the geometry; BelkaR solves the beam by the stiffness method on a
''' mesh of Ile_odc sub-elements per element, which gives exact values at the mesh points.
''' </summary>
Module MILAVAN_Belka

    Const E_stali As Double = 210000000.0         ' kN/m2
    ''' <summary>Sub-elements per element; MG_MPP and MG_UGP hold the points 0 to Ile_odc.</summary>
    Public Const Ile_odc As Integer = 48

    ''' <summary>
    ''' Nodes 1 to NP at the supports from left to right, with two more nodes around each lap-joint
    ''' support: x - Z (TypW -1) and x + Z (TypW -2), Z = DoW2Z in m. Wspol_W(k) is the x of node
    ''' k + 1 in m, TypW the support type of a node, Jstat(e) the stiffness of element e (cm4/m),
    ''' doubled over the overlap of a lap joint. NR counts the supported nodes.
    ''' </summary>
    Public Sub Belka_Intrf()
        Dim x As Single = 0
        NP = 0 : NR = 0
        For p As Integer = 1 To Ile_L + 1
            If p > 1 Then x += L(p - 1) / 1000
            If TypPodp(p) = 5 Then Wezel(x - DoW2Z(p), -1)
            Wezel(x, TypPodp(p))
            If TypPodp(p) <> 3 Then NR += 1
            If TypPodp(p) = 5 Then Wezel(x + DoW2Z(p), -2)
        Next
        NL = NP - 1
        Dim s As Integer = 0
        For e As Integer = 1 To NL
            If TypW(e) > 0 Then s += 1
            Jstat(e) = J_przesla(s)
            If TypW(e) = -1 Then Jstat(e) += J_przesla(s + 1)
            If TypW(e + 1) = -2 Then Jstat(e) += J_przesla(s - 1)
        Next
    End Sub

    ''' <summary>The node of support i (1 to Ile_L + 1): the i-th node whose TypW is above 0.</summary>
    Public Function Wezel_podp(ByVal i As Integer) As Integer
        Dim n As Integer = 0
        Do While i > 0
            n += 1
            If TypW(n) > 0 Then i -= 1
        Loop
        Return n
    End Function

    Private Sub Wezel(ByVal x As Single, ByVal Typ As Integer)
        NP += 1
        Wspol_W(NP - 1) = x
        TypW(NP) = Typ
    End Sub

    ''' <summary>
    ''' Moment of inertia of span s (cm4/m) by its type: 1 Jy, 2 the thicker sheet Nr_plus, 3 the
    ''' sheet with the added sheet Nr_doda; a doubled sheet adds its top sheet Podwoj to types 2 and 3.
    ''' </summary>
    Private Function J_przesla(ByVal s As Integer) As Single
        Dim Gorna As Single = 0
        If Perfo = 2 Then Gorna = Jk(Podwoj)
        Select Case TypPrzes(s)
            Case 2 : Return Jk(Nr_plus(s)) + Gorna
            Case 3 : Return Jk(Wybr_t_nr) + Jk(Nr_doda(s)) + Gorna
            Case Else : Return Jy(s)
        End Select
    End Function

    ''' <summary>
    ''' Self weight of the chosen sheet (both sheets of a doubled one) in kN/m2: steel 78.5 kN/m3
    ''' times the thickness, times the developed width of a rib over its pitch, from Wyroznik's
    ''' pitch po [m], web angle fi [deg] and height hbl [mm].
    ''' </summary>
    Public Function Ciezar_wl() As Single
        Dim po As Single = 1, fi As Single = 90, hbl As Single = 0, t As Single = tt(Wybr_t_nr)
        Wyroznik(Ident, po, fi, hbl)
        If Perfo = 2 Then t += tt(Podwoj)
        Return 78.5 * t / 1000 * (1 + 2 * hbl / 1000 * (1 / Math.Sin(fi / rad) - 1 / Math.Tan(fi / rad)) / po)
    End Function

    ''' <summary>
    ''' Load at x [m] in kN/m, downward positive: the Ile_qc loads q1c..q2c spread linearly from
    ''' x1q to x2q [mm], and g, the self weight over the whole beam. Tryb 1 gives design values
    ''' (Wspqc), Tryb 0 characteristic ones.
    ''' </summary>
    Private Function Obciazenie(ByVal x As Double, ByVal Tryb As Integer, ByVal g As Double) As Double
        Dim q As Double = 0, a, c As Double
        For j As Integer = 1 To Ile_qc
            a = x1q(j) / 1000 : c = x2q(j) / 1000
            If x >= a And x <= c And c > a Then
                q += (q1c(j) + (q2c(j) - q1c(j)) * (x - a) / (c - a)) * If(Tryb = 1, Wspqc(j), 1)
            End If
        Next
        Return q + g
    End Function

    ''' <summary>
    ''' Solves the beam laid by Belka_Intrf. Tryb 0 (characteristic loads) fills only the
    ''' deflections: MG_DS(i, 1..3) x [m], deflection [mm] and rotation of node i, MG_UGP(e, k, 1..2)
    ''' x and deflection at point k of element e, MG_UG(e, 1) the largest downward and MG_UG(e, 2)
    ''' the largest upward (negative) deflection of element e. Tryb 1 (design loads) fills only the
    ''' forces: MG_SW(i, 3) shear (the larger side) and MG_SW(i, 5) moment at node i, MG_RR(k) and
    ''' MG_RE(k, 1) the node of the k-th supported node, MG_RE(k, 2) its reaction and MG_RE(k, 3) its
    ''' moment, MG_MPP(e, k, 1..3) x, moment and shear at point k of element e, MG_MP(e) the field
    ''' moment of element e: the largest positive one, or the extreme where it stays negative.
    ''' Support types 1, 4, 5 and 6 hold the deflection, 2 also the rotation, 3 nothing.
    ''' </summary>
    Public Sub BelkaR(ByVal Tryb As Integer, ByRef NP As Integer, ByRef NL As Integer, ByRef NR As Integer, ByVal MG_RR() As Integer, ByVal MG_SW(,) As Single, ByVal MG_DS(,) As Single, ByVal MG_MP() As Single, ByVal MG_RE(,) As Single, ByVal MG_UG(,) As Single, ByVal MG_UGP(,,) As Single, ByVal MG_MPP(,,) As Single)
        Dim n As Integer = 2 * (NL * Ile_odc + 1)           ' degrees of freedom: v up, rotation
        Dim K(n - 1, 3), F(n - 1), u(n - 1) As Double
        Dim Sily(NL * Ile_odc, 3) As Double                    ' end forces of each sub-element
        Dim Fe(NL * Ile_odc, 3) As Double
        ' The self weight, design (GammaCwla) or characteristic, when Uw_cwl adds it.
        Dim Cw As Double = If(Uw_cwl = 1, Ciezar_wl() * If(Tryb = 1, GammaCwla, 1), 0)
        For e As Integer = 1 To NL
            Dim lo As Double = (Wspol_W(e) - Wspol_W(e - 1)) / Ile_odc
            Dim ke() As Double = Sztywnosc(E_stali * Jstat(e) * 0.00000001, lo)
            For m As Integer = 1 To Ile_odc
                Dim s As Integer = (e - 1) * Ile_odc + m
                Dim a As Double = Wspol_W(e - 1) + (m - 1) * lo
                Obciazenie_odc(a, lo, Tryb, Cw, Fe, s)
                Dim d As Integer = 2 * (s - 1)
                For r As Integer = 0 To 3
                    For c As Integer = r To 3
                        K(d + r, c - r) += ke(4 * r + c)
                    Next
                    F(d + r) += Fe(s, r)
                Next
            Next
        Next
        ' Supports
        For i As Integer = 1 To NP
            Dim d As Integer = 2 * (i - 1) * Ile_odc
            If TypW(i) > 0 And TypW(i) <> 3 Then Utwierdz(K, F, d)
            If TypW(i) = 2 Then Utwierdz(K, F, d + 1)
        Next
        ' Gauss elimination on the symmetric band (half-width 3)
        For i As Integer = 0 To n - 1
            For d As Integer = 1 To 3
                If i + d > n - 1 Then Exit For
                Dim f1 As Double = K(i, d) / K(i, 0)
                For c As Integer = d To 3
                    K(i + d, c - d) -= f1 * K(i, c)
                Next
                F(i + d) -= f1 * F(i)
            Next
        Next
        For i As Integer = n - 1 To 0 Step -1
            Dim z As Double = F(i)
            For d As Integer = 1 To 3
                If i + d <= n - 1 Then z -= K(i, d) * u(i + d)
            Next
            u(i) = z / K(i, 0)
        Next

        If Tryb = 0 Then
            For i As Integer = 1 To NP
                Dim d As Integer = 2 * (i - 1) * Ile_odc
                MG_DS(i, 1) = Wspol_W(i - 1) : MG_DS(i, 2) = -1000 * u(d) : MG_DS(i, 3) = u(d + 1)
            Next
            For e As Integer = 1 To NL
                MG_UG(e, 1) = 0 : MG_UG(e, 2) = 0
                For m As Integer = 0 To Ile_odc
                    Dim w As Single = -1000 * u(2 * ((e - 1) * Ile_odc + m))
                    MG_UGP(e, m, 1) = Wspol_W(e - 1) + m * (Wspol_W(e) - Wspol_W(e - 1)) / Ile_odc
                    MG_UGP(e, m, 2) = w
                    MG_UG(e, 1) = Math.Max(MG_UG(e, 1), w) : MG_UG(e, 2) = Math.Min(MG_UG(e, 2), w)
                Next
            Next
            Exit Sub
        End If

        ' End forces f = k u - Fe of each sub-element: v force and moment at its two ends.
        For e As Integer = 1 To NL
            Dim lo As Double = (Wspol_W(e) - Wspol_W(e - 1)) / Ile_odc
            Dim ke() As Double = Sztywnosc(E_stali * Jstat(e) * 0.00000001, lo)
            For m As Integer = 1 To Ile_odc
                Dim s As Integer = (e - 1) * Ile_odc + m
                For r As Integer = 0 To 3
                    Sily(s, r) = -Fe(s, r)
                    For c As Integer = 0 To 3
                        Sily(s, r) += ke(4 * r + c) * u(2 * (s - 1) + c)
                    Next
                Next
            Next
        Next
        ' Moment and shear at mesh point g: from the sub-element on its right, or on its left at the end.
        Dim Ost As Integer = NL * Ile_odc
        Dim Mom = Function(g As Integer) If(g < Ost, -Sily(g + 1, 1), Sily(g, 3))
        For e As Integer = 1 To NL
            Dim Mmax As Single = Single.MinValue, Mmin As Single = Single.MaxValue
            For m As Integer = 0 To Ile_odc
                Dim g As Integer = (e - 1) * Ile_odc + m
                MG_MPP(e, m, 1) = Wspol_W(e - 1) + m * (Wspol_W(e) - Wspol_W(e - 1)) / Ile_odc
                MG_MPP(e, m, 2) = Mom(g)
                MG_MPP(e, m, 3) = If(m < Ile_odc, Sily(g + 1, 0), -Sily(g, 2))
                Mmax = Math.Max(Mmax, MG_MPP(e, m, 2)) : Mmin = Math.Min(Mmin, MG_MPP(e, m, 2))
            Next
            ' Below 0.001 kNm/m a positive moment is rounding, as at a free end.
            MG_MP(e) = If(Mmax > 0.001, Mmax, Mmin)
        Next
        Dim Ktora As Integer = 0
        For i As Integer = 1 To NP
            Dim g As Integer = (i - 1) * Ile_odc
            Dim Vl As Double = If(g > 0, -Sily(g, 2), 0), Vp As Double = If(g < Ost, Sily(g + 1, 0), 0)
            MG_SW(i, 3) = If(Math.Abs(Vl) > Math.Abs(Vp), Vl, Vp)
            MG_SW(i, 5) = Mom(g)
            If TypW(i) > 0 And TypW(i) <> 3 Then
                Ktora += 1
                MG_RR(Ktora) = i
                MG_RE(Ktora, 1) = i
                MG_RE(Ktora, 2) = Vp - Vl
                MG_RE(Ktora, 3) = Mom(g)
            End If
        Next
    End Sub

    ''' <summary>Fixes degree of freedom d: its row and column leave the band, its value is 0.</summary>
    Private Sub Utwierdz(ByVal K(,) As Double, ByVal F() As Double, ByVal d As Integer)
        For c As Integer = 1 To 3
            K(d, c) = 0
            If d - c >= 0 Then K(d - c, c) = 0
        Next
        K(d, 0) = 1 : F(d) = 0
    End Sub

    ''' <summary>Stiffness of a beam element of length lo (v up, rotation at each end), row by row.</summary>
    Private Function Sztywnosc(ByVal EI As Double, ByVal lo As Double) As Double()
        Dim a As Double = EI / lo ^ 3
        Return {12 * a, 6 * lo * a, -12 * a, 6 * lo * a,
                6 * lo * a, 4 * lo * lo * a, -6 * lo * a, 2 * lo * lo * a,
                -12 * a, -6 * lo * a, 12 * a, -6 * lo * a,
                6 * lo * a, 2 * lo * lo * a, -6 * lo * a, 4 * lo * lo * a}
    End Function

    ''' <summary>
    ''' Nodal loads of the sub-element s from a to a + lo that do the same work as the load on it
    ''' (upward positive), integrated exactly by 3-point Gauss between the ends of the loads.
    ''' </summary>
    Private Sub Obciazenie_odc(ByVal a As Double, ByVal lo As Double, ByVal Tryb As Integer, ByVal g As Double, ByVal Fe(,) As Double, ByVal s As Integer)
        Dim Granice As New List(Of Double) From {a, a + lo}
        For j As Integer = 1 To Ile_qc
            For Each x As Double In {x1q(j) / 1000, x2q(j) / 1000}
                If x > a And x < a + lo Then Granice.Add(x)
            Next
        Next
        Granice.Sort()
        Dim Pg() As Double = {-Math.Sqrt(0.6), 0, Math.Sqrt(0.6)}, Wg() As Double = {5 / 9, 8 / 9, 5 / 9}
        For p As Integer = 0 To Granice.Count - 2
            Dim h As Double = Granice(p + 1) - Granice(p)
            If h <= 0 Then Continue For
            For r As Integer = 0 To 2
                Dim x As Double = Granice(p) + h * (1 + Pg(r)) / 2
                Dim q As Double = -Obciazenie(x, Tryb, g) * Wg(r) * h / 2
                Dim z As Double = (x - a) / lo
                Fe(s, 0) += q * (1 - 3 * z * z + 2 * z ^ 3)
                Fe(s, 1) += q * lo * (z - 2 * z * z + z ^ 3)
                Fe(s, 2) += q * (3 * z * z - 2 * z ^ 3)
                Fe(s, 3) += q * lo * (z ^ 3 - z * z)
            Next
        Next
    End Sub

End Module
