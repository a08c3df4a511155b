''' <summary>
''' Lets the user describe a continuous beam of one to eight spans: eight radio buttons set the span
''' count, eight text boxes hold the span lengths, and two buttons cycle the end supports.
''' Pierwsza_Geo reads the shown boxes into L and updates the total, while Rysuj_belkeD draws a
''' scaled sketch into an off-screen bitmap that Paint only copies onto the form. State lives in
''' variables declared outside this class, such as Ile_L, L, TypPodp and Kontynuacja. Dalej checks
''' the lengths, writes Geo.cfg and the sketch images, then opens the load dialog and, if loads
''' exist, runs the calculation and the result dialogs.
''' </summary>
Public Class MILAVAN_GeomD

    ' --- Obiekty
    Dim IlePrzes(8) As RadioButton
    ''' <summary>
    ''' Like IlePrzes, EtykL and WartL use only entries 1 to 8, and entry 0 stays Nothing. Load
    ''' fills them by finding the controls named lblL1 to lblL8 and txbL1 to txbL8.
    ''' </summary>
    Dim EtykL(8) As Label
    Dim WartL(8) As TextBox
    ''' <summary>
    ''' Rysuj_belkeD draws the beam sketch here. Dalej saves it as an image, and Paint copies it to
    ''' the screen.
    ''' </summary>
    Private ObszarRysowania As Bitmap
    ''' <summary>
    ''' Pisak1 draws the beam line, Pisak2 the roller triangles, Pisak3 the thick fixed-end bar and
    ''' Pisak6 the grey line above the beam. All of them are created in Load.
    ''' </summary>
    Private Pisak1, Pisak2, Pisak3 As Pen
    Private Pisak4, Pisak5, Pisak6 As Pen
    ''' <summary>
    ''' objGrafika is reused: it points at the bitmap while drawing and at e.Graphics during Paint,
    ''' so it does not keep one target between calls.
    ''' </summary>
    Private objGrafika As Graphics
    Private Cyfry As Font
    ' ----------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        ' Load is wired here with AddHandler rather than with a Handles clause.
        AddHandler Load, AddressOf MILAVAN_GeomD_Load
    End Sub
    ' ----------------------------------------------------------------------
    Private Sub MILAVAN_GeomD_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sketch is drawn up to x 940 and y 80, and Paint copies it to 10,265.
        ObszarRysowania = New Bitmap(940, 85)
        Pisak1 = New Pen(Color.Black, 3) : Pisak2 = New Pen(Color.Blue, 2)
        Pisak3 = New Pen(Color.Black, 6) : Pisak6 = New Pen(Color.DarkGray, 3)
        Cyfry = New Font("Arial", 9)
        InicjujObszar()
        For k As Integer = 1 To 8
            ' Find searches child containers too, and (0) takes the first match, so a missing
            ' control throws here.
            IlePrzes(k) = Controls.Find("rbL" & k, True)(0)
            EtykL(k) = Controls.Find("lblL" & k, True)(0)
            WartL(k) = Controls.Find("txbL" & k, True)(0)
        Next
        ' Entries 0 to 4 of the returned texts go to the caption, the two labels and the two
        ' support buttons.
        Dim T() As String = Teksty_geom()
        Text = T(0) : Label1.Text = T(1) : Label2.Text = T(2) : btnZmienL.Text = T(3) : btnZmienP.Text = T(4)
        ' Jezyk picks the button image by index. The same number picks the message language in
        ' Dalej.
        btnDalej.Image = imlPrzyciski.Images(Jezyk)
        lblIdent.Text = Ident
        lblGrub.Text = "t = " & IdentGr & " mm"
        Czytaj_Geo()
        ' Format with an empty pattern gives the default text of each length, including lengths of
        ' spans that are not shown.
        For k As Integer = 1 To 8 : WartL(k).Text = Format(L(k), "") : Next
        ' The radio handlers do not look at Checked, so unchecking a sibling also sets Ile_L to
        ' that sibling's count. Keeping n and writing it back makes Ile_L end as the stored count.
        ' If that button was already checked, no event fires, which is why Pierwsza_Geo is called
        ' next.
        Dim n As Integer = Ile_L
        IlePrzes(n).Checked = True
        Ile_L = n
        Pierwsza_Geo()
        Rysuj_belkeD()
    End Sub
    ' ----------------------------------------------------------------------
    Private Sub InicjujObszar()
        objGrafika = Graphics.FromImage(ObszarRysowania)
        objGrafika.Clear(Color.White)
    End Sub
    ' ----------------------------------------------------------------------
    ' --- DALEJ ---
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        ' The lengths are re-read first, so a bad box stops Dalej before anything is saved.
        Pierwsza_Geo()
        If Not WyjscieSng Then Exit Sub
        ' When Kontynuacja is False on entry, the click only sets it again and does nothing else,
        ' so a second click is needed to go on.
        If Kontynuacja = False Then
            Kontynuacja = True : Exit Sub
        End If
        ' -------------------------------------
        Ile_Z = 0
        ' Each shown span gets type 1 before the sketch and the files are made.
        For i = 1 To Ile_L : TypPrzes(i) = 1 : Next i
        Rysuj_belkeD()
        ' -------------------------------------
        For i = 1 To 8
            ' All eight entries of Jy get the same sum of two Jk entries, whether or not the span
            ' is shown.
            Jy(i) = Jk(Wybr_t_nr) + Jk(Podwoj)
        Next i
        ' --------------------------------
        ' --- Zapis plików ----
        Zapisz_B7cfg()
        ObszarRysowania.Save(Application.StartupPath & "/Belka.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        ObszarRysowania.Save(Application.StartupPath & "/Belka.png", System.Drawing.Imaging.ImageFormat.Png)
        ' This runs after TypPrzes and Jy are set, so Geo.cfg holds those values.
        Zapisz_GeoD()
        ' Kontynuacja is True before the dialog, so a False value at the later check can only come
        ' from the dialog's side.
        Kontynuacja = True
        MILAVAN_Obciaz.ShowDialog()                                     ' --- Wprowadzanie obciążeń ---
        ' ----------------------------------------------------
        If Ile_qc = 0 Then
            ' Jezyk values 0 to 4 choose the message language. Any other value shows no message
            ' but still stops here.
            Select Case Jezyk
                Case 0 : MsgBox("Wprowadź obciążenie !", vbOKOnly + vbCritical)
                Case 1 : MsgBox("Define load !", vbOKOnly + vbCritical)
                Case 2 : MsgBox("Введи нагрузку !", vbOKOnly + vbCritical)
                Case 3 : MsgBox("Add meg a terhelést !", vbOKOnly + vbCritical)
                Case 4 : MsgBox("Zadej zatížení !", vbOKOnly + vbCritical)
            End Select
            Exit Sub
        End If
        ' ------------------------------------------------------
        If Kontynuacja = False Then Exit Sub
        ' The configuration is written again so that it holds what the load dialog changed, before
        ' the calculation runs.
        Zapisz_B7cfg()
        Belka_Intrf()
        BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        MILAVAN_Wykres.ShowDialog()                                     ' --- Wizualizacja wykresów ---
        MILAVAN_Wyniki2.ShowDialog()
        ' -------------------------------------------------------
        If Tryb_powrotu = 5 Then Close()
    End Sub
    ' -----------------------------------------------------------------------
    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        ' If this form is opened again while Kontynuacja is still False, its first Dalej click
        ' only resets the flag.
        Kontynuacja = False
        Close()
    End Sub
    ' -----------------------------------------------------------------------
    Private Sub Pierwsza_Geo()
        ' Label 1 and box 1 are never hidden, because the visibility loop starts at 2.
        Dim i As UInteger
        ' -----------------------------
        For i = 1 To Ile_L
            ' Only the shown boxes are read. CzytajSng reports text it cannot read; such a box, an
            ' empty one or a length not above 0 keeps L(i), takes the focus and leaves WyjscieSng
            ' False, which stops Dalej.
            Dim Dlugosc As Single = CzytajSng(WartL(i).Text)
            If Dlugosc <= 0 Then WyjscieSng = False
            If Not WyjscieSng Then WartL(i).Focus() : Exit For
            L(i) = Dlugosc
        Next
        ' ---
        For i = 2 To 8
            ' When Ile_L drops, hidden boxes keep their values in L, so raising the count again
            ' brings them back.
            If i > Ile_L Then
                If EtykL(i).Visible = True Then
                    EtykL(i).Visible = False
                    WartL(i).Visible = False
                End If
            Else
                If EtykL(i).Visible = False Then
                    EtykL(i).Visible = True
                    WartL(i).Visible = True
                End If
            End If
        Next
        ' ---
        TotalL1 = 0
        ' The total also runs when a box was rejected, using the old values in L. Example: 3000
        ' and 2000 give 5000, shown as "5 000 mm".
        For i = 1 To Ile_L
            TotalL1 += L(i)
        Next
        lblTotal.Text = "Σ L = " & Format(TotalL1, "### ###") & " mm"


    End Sub
    ' -----------------------------------------------------------------------
    Private Sub PodparcieT1(ByVal loka As Integer)
        Dim i As Integer
        Dim pktx(4), pkty(4) As Integer
        ' ---
        pktx(1) = loka : pkty(1) = 41
        pktx(2) = pktx(1) + 8 : pkty(2) = pkty(1) + 8
        pktx(3) = pktx(1) - 8 : pkty(3) = pkty(2)
        pktx(4) = pktx(1) : pkty(4) = pkty(1)
        For i = 1 To 3
            objGrafika.DrawLine(Pisak2, pktx(i), pkty(i), pktx(i + 1), pkty(i + 1))
        Next
        objGrafika.DrawLine(Pisak2, pktx(3), pkty(3) + 3, pktx(2), pkty(3) + 3)
    End Sub
    ' --------------------------------------------------------------------
    ' ---  Belka ---
    Private Sub Rysuj_belkeD()
        Dim i, j As Integer
        Dim LG(9) As Single, lw1, lw2 As Integer
        ' ------------------------------------------------------------------
        objGrafika = Graphics.FromImage(ObszarRysowania)
        objGrafika.Clear(Color.White)
        objGrafika.DrawLine(Pisak1, 20, 40, 930, 40)
        objGrafika.DrawLine(Pisak6, 20, 35, 930, 35)
        ' ------------------------------------------------------------------
        LG(1) = 0 : LG(2) = L(1)
        For i = 3 To 9
            LG(i) = L(1)
            For j = 2 To i - 1 : LG(i) = LG(i) + L(j) : Next j
        Next i
        ' ==============================================================
        '                    R y s o w a n i e
        '            P o d p o r y / Z a m o c o w a n i a
        ' = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = =
        ' --- Podpora 1 -----------------------
        Dim g(4), h(4) As Integer
        ' The change is written back into TypPodp, so it stays after drawing. Type 3 at the left
        ' end draws no symbol.
        If TypPodp(1) = 5 Then TypPodp(1) = 1       'Korekta Übergangspunkt
        Select Case TypPodp(1)
            Case 1              ' Podpora 1: przesuwna  lezaca
                g(1) = 20 : h(1) = 41
                g(2) = g(1) + 8 : h(2) = h(1) + 8
                g(3) = g(1) - 8 : h(3) = h(2)
                g(4) = g(1) : h(4) = h(1)
                For i = 1 To 3
                    objGrafika.DrawLine(Pisak2, g(i), h(i), g(i + 1), h(i + 1))
                Next i
            Case 2              ' Podpora 1: stala lewa
                objGrafika.DrawLine(Pisak3, 23, 31, 23, 51)
        End Select
        objGrafika.DrawString("1", Cyfry, Brushes.Black, 16, 56)
        ' ----------------------------------------------------
        For i = 2 To Ile_L
            ' Node positions are scaled onto the 910 pixels from x 20 to 930. With the example
            ' above, node 2 sits at 20 + 3000 × 910 / 5000 = 566, and span 1's red number sits at
            ' the midpoint, 20 + 1500 × 910 / 5000 = 293.
            lw1 = CInt(20 + LG(i) * 910 / LG(Ile_L + 1))
            lw2 = CInt(20 + 0.5 * (LG(i) + LG(i - 1)) * 910 / LG(Ile_L + 1))
            If i < (Ile_L + 1) Then PodparcieT1(lw1)
            objGrafika.DrawString(Format(i, ""), Cyfry, Brushes.Black, lw1 - 4, 56)
            objGrafika.DrawString(Format(i - 1, ""), Cyfry, Brushes.Red, lw2, 66)
        Next i
        ' ---

        lw2 = CInt(20 + 0.5 * (LG(Ile_L) + LG(Ile_L + 1)) * 910 / LG(Ile_L + 1))
        ' The last span's number goes at its midpoint. In the example that is 20 + 4000 × 910 /
        ' 5000 = 748.
        objGrafika.DrawString(Format(Ile_L, ""), Cyfry, Brushes.Red, lw2, 66)
        ' --- Podpora 2
        If TypPodp(Ile_L + 1) >= 5 Then TypPodp(Ile_L + 1) = 1      'Korekta Übergangspunkt
        ' Type 3 on the right end draws no symbol.
        Select Case TypPodp(Ile_L + 1)
            Case 1, Is >= 5          ' Podpora 2: przesuwna  lezaca
                g(1) = 930 : h(1) = 41
                g(2) = g(1) + 8 : h(2) = h(1) + 8
                g(3) = g(1) - 8 : h(3) = h(2)
                g(4) = g(1) : h(4) = h(1)
                For i = 1 To 3
                    objGrafika.DrawLine(Pisak2, g(i), h(i), g(i + 1), h(i + 1))
                Next i
                objGrafika.DrawLine(Pisak2, g(3), h(3) + 3, g(2), h(3) + 3)
            Case 2          ' Podpora 2: stala prawa
                objGrafika.DrawLine(Pisak3, 932, 31, 932, 51)
            Case 3          ' Die freie Kante: p. Ostatni
        End Select
        objGrafika.DrawString(Format(Ile_L + 1, ""), Cyfry, Brushes.Black, 925, 57)
        ' --------------------------------
        If TypPodp(Ile_L + 1) = 3 And TypPodp(Ile_L) = 5 Then TypPodp(Ile_L) = 1
        If TypPodp(Ile_L + 1) = 3 And TypPodp(Ile_L) = 6 Then TypPodp(Ile_L) = 1
        ' -----------------------------
        objGrafika.Dispose()
        ' Invalidate makes Paint copy the new bitmap.
        Invalidate()        ' Zmuszenie do odrysowania obszaru
    End Sub
    ' ---------------------------------------------------------------------
    ' --- Geo.cfg ---------------------------------------------------------
    Private Sub Zapisz_GeoD()
        ' OpenMode.Output replaces the file. Each Print call writes one line, ended by the vbCrLf
        ' appended to its last item.
        FileOpen(1, Application.StartupPath & "\Configs\Geo.cfg", OpenMode.Output)
        Print(1, Format(Ile_L, ""), "Liczba_pretow" & vbCrLf)
        ' All eight span lines are written, including spans beyond Ile_L. Jy gets two decimals, so
        ' 12.5 is written as 12.50. After them come nine node lines and eight further lines, 26
        ' lines in all.
        For i = 1 To 8
            Print(1, Format(L(i), ""), Format(TypPrzes(i), ""), Format(Jy(i), "####0.00"), ("L" & Format(i, "")) & vbCrLf)
        Next
        For i = 1 To 9
            Print(1, Format(TypPodp(i), ""), ("P" & Format(i, "")) & vbCrLf)
        Next
        For i = 1 To 8
            Print(1, Format(Nr_plus(i), ""), Format(Nr_doda(i), ""), Format(TypSzcze(i), "") & vbCrLf)
        Next
        FileClose(1)
    End Sub
    ' -------------------------------------------------------------------
    Private Sub MILAVAN_GeomD_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Paint only copies the bitmap, so changing the sketch needs Rysuj_belkeD, which then
        ' calls Invalidate.
        objGrafika = e.Graphics
        objGrafika.DrawImage(ObszarRysowania, 10, 265, ObszarRysowania.Width, ObszarRysowania.Height)
    End Sub
    ' -------------------------------------------------------------------
    Private Sub rbL1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL1.CheckedChanged
        ' Each handler also runs when its button is unchecked. It updates the boxes and the total
        ' but not the sketch, which is redrawn by Odswiez, Dalej or the support buttons.
        Ile_L = 1
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL2.CheckedChanged
        Ile_L = 2
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL3.CheckedChanged
        Ile_L = 3
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL4.CheckedChanged
        Ile_L = 4
        Pierwsza_Geo()
    End Sub

    Private Sub rbL5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL5.CheckedChanged
        Ile_L = 5
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL6.CheckedChanged
        Ile_L = 6
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL7.CheckedChanged
        Ile_L = 7
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub rbL8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbL8.CheckedChanged
        Ile_L = 8
        Pierwsza_Geo()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub btnZmienL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmienL.Click
        ' The type cycles 1, 2, 3, 1. A 5 set elsewhere becomes 6 and then wraps to 1.
        TypPodp(1) += 1
        If TypPodp(1) > 3 Then TypPodp(1) = 1
        Rysuj_belkeD()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub btnZmienP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmienP.Click
        ' The right end is entry Ile_L + 1, so after the span count changes this cycles a
        ' different entry; the load dialog sets the old end type on an inner node back to 1.
        TypPodp(Ile_L + 1) += 1
        If TypPodp(Ile_L + 1) > 3 Then TypPodp(Ile_L + 1) = 1
        Rysuj_belkeD()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub btnNewGeo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGeo.Click
        ' Checking rbL1 raises its handler as well. L and the boxes are not cleared, so box 1
        ' keeps its length.
        Ile_L = 1 : TypDodaW(1) = 0 : Ile_Z = 0
        rbL1.Checked = True
        For i = 1 To 9 : TypPrzes(i) = 1 : TypPodp(i) = 1 : Next
        For i = 1 To 8 : TypSzcze(i) = 0 : Next

        Pierwsza_Geo() : Rysuj_belkeD()
    End Sub
    ' ----------------------------------------------------------------
    Private Sub btnOdswiez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdswiez.Click
        ' This is the way to redraw the sketch after changing the span count or the lengths.
        Pierwsza_Geo()
        Rysuj_belkeD()
    End Sub
    ' -------------------------------------------------------------------
End Class
