''' <summary>
''' The typical task: a static scheme Kod_przes, the span LKK and one uniform load (characteristic
''' Obc_ch, design Obc_ob) over the whole beam; the sheet is then chosen as in the custom task.
''' </summary>
Public Class MILAVAN_Dane

    ''' <summary>
    ''' T holds the captions for the current language, and Next reads its entry 14 for the too-long
    ''' message. Every language array must therefore keep the same 15 entries in the same order.
    ''' </summary>
    Dim T() As String

    Private Sub MILAVAN_Dane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Jezyk 1 has no case of its own and falls to Case Else, the English texts, as any other
        ' value does.
        Select Case Jezyk
            Case 0
                T = {"Zadanie typowe", "Schemat statyczny", "jednoprzęsłowy", "dwuprzęsłowy", "trójprzęsłowy", "jednoprzęsłowy ze wspornikiem 0,1 L", "jednoprzęsłowy z dwoma wspornikami 0,1 L", "wieloprzęsłowy", "Liczba przęseł", "Rozpiętość przęsła L [mm]", "Obciążenie charakterystyczne [kN/m2]", "Obciążenie obliczeniowe [kN/m2]", "Dalej", "Wróć", "Blacha za długa (ponad 14 m)!"}
            Case 2
                T = {"Типовая задача", "Статическая схема", "однопролетная", "двухпролетная", "трехпролетная", "однопролетная с консолью 0,1 L", "однопролетная с двумя консолями 0,1 L", "многопролетная", "Число пролетов", "Пролет L [мм]", "Нормативная нагрузка [кН/м2]", "Расчетная нагрузка [кН/м2]", "Далее", "Назад", "Лист слишком длинный (более 14 м)!"}
            Case 3
                T = {"Tipikus feladat", "Statikai váz", "egytámaszközös", "kéttámaszközös", "háromtámaszközös", "egytámaszközös 0,1 L konzollal", "egytámaszközös két 0,1 L konzollal", "többtámaszközös", "Támaszközök száma", "Támaszköz L [mm]", "Karakterisztikus teher [kN/m2]", "Tervezési teher [kN/m2]", "Tovább", "Vissza", "A lemez túl hosszú (14 m felett)!"}
            Case 4
                T = {"Typová úloha", "Statické schéma", "prostý nosník", "dvoupolový", "třípolový", "prostý nosník s konzolou 0,1 L", "prostý nosník se dvěma konzolami 0,1 L", "vícepolový", "Počet polí", "Rozpětí L [mm]", "Charakteristické zatížení [kN/m2]", "Návrhové zatížení [kN/m2]", "Dále", "Zpět", "Plech je příliš dlouhý (přes 14 m)!"}
            Case Else
                T = {"Typical task", "Static scheme", "single span", "two spans", "three spans", "single span with a 0.1 L cantilever", "single span between two 0.1 L cantilevers", "multi-span", "Number of spans", "Span L [mm]", "Characteristic load [kN/m2]", "Design load [kN/m2]", "Next", "Back", "The sheet is too long (over 14 m)!"}
        End Select
        Text = T(0) : grbSchemat.Text = T(1)
        ' The six radio buttons map by position to Kod_przes 0 to 5. Kody(Kod_przes) throws unless
        ' Kod_przes lies in that range.
        Dim Kody() As RadioButton = {rbtKod0, rbtKod1, rbtKod2, rbtKod3, rbtKod4, rbtKod5}
        For k As Integer = 0 To 5
            Kody(k).Text = T(2 + k)
        Next
        Kody(Kod_przes).Checked = True
        lblLiczba.Text = T(8) : lblL.Text = T(9) : lblObcCh.Text = T(10) : lblObcOb.Text = T(11)
        btnDalej.Text = T(12) : btnWroc.Text = T(13)
        cmbLiczba.Items.Clear()
        For n As Integer = 2 To 8
            cmbLiczba.Items.Add(n)
        Next
        ' The items run from 2 to 8, so the index is the span count minus 2. The clamp keeps a
        ' stored value outside that range selectable: 1 gives index 0 (two spans), 12 gives index
        ' 6 (eight spans).
        cmbLiczba.SelectedIndex = Math.Min(Math.Max(Liczba_przes, 2), 8) - 2
        txbL.Text = Format(LKK, "") : txbObcCh.Text = Format(Obc_ch, "0.00") : txbObcOb.Text = Format(Obc_ob, "0.00")
    End Sub

    ''' <summary>
    ''' Each field is written straight into its shared variable, so when a later field fails to
    ''' parse, the earlier ones are already changed.
    ''' </summary>
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Dim Kody() As RadioButton = {rbtKod0, rbtKod1, rbtKod2, rbtKod3, rbtKod4, rbtKod5}
        For k As Integer = 0 To 5
            If Kody(k).Checked Then Kod_przes = k
        Next
        Liczba_przes = cmbLiczba.SelectedIndex + 2
        LKK = CzytajSng(txbL.Text)
        ' WyjscieSng reports whether CzytajSng could read the text. On failure, focus goes back to
        ' the field and nothing is saved.
        If Not WyjscieSng Then txbL.Focus() : Exit Sub
        Obc_ch = CzytajSng(txbObcCh.Text)
        If Not WyjscieSng Then txbObcCh.Focus() : Exit Sub
        Obc_ob = CzytajSng(txbObcOb.Text)
        If Not WyjscieSng Then txbObcOb.Focus() : Exit Sub
        Sprawdz_dlug()
        ' A failed length check stops before Zapisz_B7cfg, so the configuration is not written for
        ' a sheet that is too long.
        If Not Kontynuacja Then MsgBox(T(14), MsgBoxStyle.Exclamation, UwagaS) : txbL.Focus() : Exit Sub
        Zapisz_B7cfg()
        MILAVAN2_DanebcD.ShowDialog()
        ' Tryb_powrotu 5, left after the next dialog closes, shuts this form as well. Any other
        ' value brings the user back here.
        If Tryb_powrotu = 5 Then Close()
    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        Kontynuacja = True
        Close()
    End Sub

    ''' <summary>
    ''' The beam of scheme Kod_przes, with the sheet lengths Sprawdz_dlug's factors imply: 0 one span
    ''' L, 1 two, 2 three, 3 one span and a 0.1 L cantilever, 4 one span between two 0.1 L
    ''' cantilevers, 5 Liczba_przes spans; pinned supports, spans of type 1 with Jy of the chosen
    ''' thickness, and one uniform load Obc_ch over the whole beam with the factor Obc_ob / Obc_ch.
    ''' </summary>
    Friend Sub Uklad_typowy()
        ' These are span lengths as factors of LKK. For example, Kod_przes 4 with LKK 6000 gives
        ' spans of 600, 6000 and 600 mm, so TotalL1 is 7200.
        Dim Przesla() As Single
        Select Case Kod_przes
            Case 0 : Przesla = {1}
            Case 1 : Przesla = {1, 1}
            Case 2 : Przesla = {1, 1, 1}
            Case 3 : Przesla = {1, 0.1}
            Case 4 : Przesla = {0.1, 1, 0.1}
            Case Else
                ReDim Przesla(Liczba_przes - 1)
                For p As Integer = 0 To Liczba_przes - 1 : Przesla(p) = 1 : Next
        End Select
        Ile_L = Przesla.Length : TotalL1 = 0
        ' All eight span and support slots are reset, but L is set only for p up to Ile_L, so the
        ' lengths past the last span keep their old values.
        For p As Integer = 1 To 8
            TypPodp(p) = 1 : TypPrzes(p) = 1 : Jy(p) = Jk(Wybr_t_nr) : DoW2Z(p) = 0
            If p <= Ile_L Then L(p) = CInt(Przesla(p - 1) * LKK) : TotalL1 += L(p)
        Next
        TypPodp(9) = 1
        ' The free end of a cantilever gets support type 3, which BelkaR leaves unrestrained. For
        ' Kod_przes 3, Ile_L is 2, so TypPodp(3) becomes 3.
        If Kod_przes = 3 Or Kod_przes = 4 Then TypPodp(Ile_L + 1) = 3
        If Kod_przes = 4 Then TypPodp(1) = 3
        ' Since x2q is TotalL1, the load covers the whole beam. The factor is the ratio of the two
        ' loads: Obc_ch 2 and Obc_ob 2.9 give 1.45, and the design load becomes 2 × 1.45 = 2.9.
        Ile_qc = 1 : q1c(1) = Obc_ch : q2c(1) = Obc_ch : x1q(1) = 0 : x2q(1) = TotalL1 : Wspqc(1) = Obc_ob / Obc_ch
    End Sub

    ''' <summary>Builds, analyses, charts and reports the typical beam once the sheet is chosen.</summary>
    Friend Sub Licz_typowy()
        Uklad_typowy()
        Zapisz_B7cfg()
        MILAVAN_GeomP.Zapisz_szkic()
        MILAVAN_Obciaz.Rysuj_obciazenia()
        Belka_Intrf()
        ' Tryb 0 fills only the deflection arrays and Tryb 1 only the force arrays, so both calls
        ' must run, after Belka_Intrf, before the charts and the report open.
        BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        MILAVAN_Wykres.ShowDialog()
        MILAVAN_Wyniki2.ShowDialog()
    End Sub

End Class
