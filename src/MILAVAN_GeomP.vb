' Edits the geometry of a continuous beam of one to eight spans: the span lengths, the support
' type at each end, and a scaled sketch of the beam. On load, the control arrays are filled and
' the saved geometry is read and shown. Pierwsza_Geo then checks the visible lengths, and
' Rysuj_belkeP redraws the bitmap that Paint copies onto the form. The span-count radio buttons
' and the support buttons change the shared Ile_L and TypPodp values. Dalej checks the input,
' writes the configuration, the sketch images and Geo.cfg, then opens the load, chart and result
' dialogs in that order.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Image
Imports System.Math
Partial Public Class MILAVAN_GeomP

  ''' <summary>
  ''' Indexed 1 to 8 by span number, with element 0 left empty. Load fills them by looking up
  ''' rbL1..rbL8, lblL1..lblL8 and txbL1..txbL8.
  ''' </summary>
  Dim IlePrzes(8) As RadioButton
  Dim EtykL(8) As Label
  Dim WartL(8) As TextBox

  Dim ObszarRysowania As Bitmap
  Dim Pisak1 As Pen
  Dim Pisak2 As Pen
  Dim Pisak3 As Pen
  Dim Pisak4 As Pen
  Dim Pisak5 As Pen
  Dim Pisak6 As Pen
  ''' <summary>
  ''' Shared by the drawing methods. Rysuj_belkeP makes a new one on the bitmap and disposes it, and
  ''' Paint points it at the event's Graphics, so any drawing must create its own before use.
  ''' </summary>
  Dim objGrafika As Graphics
  Dim Cyfry As Font

  Public Sub New()
    InitializeComponent()
    AddHandler Me.Load, AddressOf MILAVAN_GeomP_Load
  End Sub

  Private Sub MILAVAN_GeomP_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    Przybory()
    For k As Integer = 1 To 8
      ' Find also searches nested containers. Taking element 0 throws if no control has that name.
      IlePrzes(k) = Controls.Find("rbL" & k, True)(0)
      EtykL(k) = Controls.Find("lblL" & k, True)(0)
      WartL(k) = Controls.Find("txbL" & k, True)(0)
    Next
    Dim T() As String = Teksty_geom()
    Text = T(0) : Label1.Text = T(1) : Label2.Text = T(2) : btnZmienL.Text = T(3) : btnZmienP.Text = T(4)
    btnDalej.Image = imlPrzyciski.Images(Jezyk)
    lblIdent.Text = Ident
    lblGrub.Text = "t = " & IdentGr & " mm"
    Czytaj_Geo()
    For k As Integer = 1 To 8
      WartL(k).Text = Format(L(k), "")
    Next
    ' Checking the radio button fires CheckedChanged, and so does the button losing its check,
    ' which writes its own number into Ile_L. The count read from the file is kept in n and
    ' written back.
    Dim n As Integer = Ile_L
    IlePrzes(n).Checked = True
    Ile_L = n
    Pierwsza_Geo()
    Rysuj_belkeP()
  End Sub

  ''' <summary>
  ''' The bitmap, pens and font of the sketch, which is drawn up to x 940 and y 80; Paint copies
  ''' it to 10,265.
  ''' </summary>
  Private Sub Przybory()
    ObszarRysowania = New Bitmap(940, 85)
    Pisak1 = New Pen(Color.Black, 3)
    Pisak2 = New Pen(Color.Blue, 2)
    Pisak3 = New Pen(Color.Black, 6)
    Cyfry = New Font("Arial", 9)
    InicjujObszar()
  End Sub

  ''' <summary>Belka.bmp of the beam the typical task built, without showing this form.</summary>
  Friend Sub Zapisz_szkic()
    ' Przybory must run first, since this path skips Load, which would otherwise create the
    ' bitmap, pens and font.
    Przybory()
    Rysuj_belkeP()
    ObszarRysowania.Save(Application.StartupPath & "/Belka.bmp", ImageFormat.Bmp)
  End Sub

  Private Sub InicjujObszar()

    objGrafika = Graphics.FromImage(ObszarRysowania)
    objGrafika.Clear(Color.White)
  End Sub

  Private Sub btnDalej_Click(sender As System.Object, e As System.EventArgs) Handles btnDalej.Click

    Pierwsza_Geo()
    If Not WyjscieSng Then Exit Sub
    ' When an earlier pass left Kontynuacja False, this click only re-arms it and returns, so the
    ' next click goes on.
    If Kontynuacja = False Then
      Kontynuacja = True
      Exit Sub
    End If
    Ile_Z = 0
    For i = 1 To Ile_L
      TypPrzes(i) = 1
    Next
    Rysuj_belkeP()
    ' All eight spans get the same Jk(Wybr_t_nr), not only the shown ones.
    For i = 1 To 8
      Jy(i) = Jk(Wybr_t_nr)
    Next

    ' The configuration and sketch are written before the load dialog opens, and the configuration
    ' is written again after it, once the load is known.
    Zapisz_B7cfg()
    ObszarRysowania.Save(Application.StartupPath & "/Belka.bmp", ImageFormat.Bmp)
    ObszarRysowania.Save(Application.StartupPath & "/Belka.png", ImageFormat.Png)
    Zapisz_GeoP()
    Kontynuacja = True
    MILAVAN_Obciaz.ShowDialog()
    ' With no load entered (Ile_qc 0), the message appears in the language chosen by Jezyk (0 to
    ' 4) and the calculation does not start.
    If Ile_qc = 0 Then
      Select Case Jezyk
        Case 0
          MsgBox("Wprowadź obciążenie !", MsgBoxStyle.Critical)
        Case 1
          MsgBox("Define load !", MsgBoxStyle.Critical)
        Case 2
          MsgBox("Введи нагрузку !", MsgBoxStyle.Critical)
        Case 3
          MsgBox("Add meg a terhelést !", MsgBoxStyle.Critical)
        Case 4
          MsgBox("Zadej zatížení !", MsgBoxStyle.Critical)
      End Select

      Exit Sub
    End If
    If Kontynuacja = False Then Exit Sub

    Zapisz_B7cfg()
    Belka_Intrf()
    ' BelkaR runs once with 0 and once with 1 on the same arguments before the chart and result
    ' dialogs show.
    BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)

    BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)

    MILAVAN_Wykres.ShowDialog()
    MILAVAN_Wyniki2.ShowDialog()
    ' A return mode of 5, set by the result dialogs, also closes this form.
    If Tryb_powrotu = 5 Then Me.Close()

  End Sub


  Private Sub btnWroc_Click(sender As System.Object, e As System.EventArgs) Handles btnWroc.Click
    Kontynuacja = False
    Me.Close()
  End Sub

  Private Sub Pierwsza_Geo()
    Dim i As UInteger
    For i = 1 To Ile_L
      ' Only the shown boxes are read. CzytajSng reports text it cannot read; such a box, an empty
      ' one or a length not above 0 keeps L(i), takes the focus and leaves WyjscieSng False, which
      ' stops Dalej.
      Dim Dlugosc As Single = CzytajSng(WartL(i).Text)
      If Dlugosc <= 0 Then WyjscieSng = False
      If Not WyjscieSng Then WartL(i).Focus() : Exit For
      L(i) = Dlugosc
    Next
    ' Labels and boxes 2 to 8 are shown only up to Ile_L. Box 1 is never hidden here.
    For i = 2 To 8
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
    TotalL1 = 0
    For i = 1 To Ile_L
      TotalL1 = TotalL1 + L(i)
    Next
    ' Example: lengths 4000 and 6000 give TotalL1 10000 and the text Σ L = 10 000 mm.
    lblTotal.Text = "Σ L = " & Format(TotalL1, "### ###") & " mm"

  End Sub

  Private Sub PodparcieT1(ByVal loka As Integer)

    Dim i As Integer
    Dim Gx(4), Gy(4) As Integer

    Gx(1) = loka
    Gy(1) = 41
    Gx(2) = Gx(1) + 8
    Gy(2) = Gy(1) + 8
    Gx(3) = Gx(1) - 8
    Gy(3) = Gy(2)
    Gx(4) = Gx(1)
    Gy(4) = Gy(1)
    For i = 1 To 3
      objGrafika.DrawLine(Pisak2, Gx(i), Gy(i), Gx(i + 1), Gy(i + 1))
    Next i
    objGrafika.DrawLine(Pisak2, Gx(3), Gy(3) + 3, Gx(2), Gy(3) + 3)

  End Sub

  Private Sub Rysuj_belkeP()

    Dim i, nr As Integer
    Dim px, lc As Integer
    Dim L0(9) As Single
    objGrafika = Graphics.FromImage(ObszarRysowania)
    objGrafika.Clear(Color.White)
    objGrafika.DrawLine(Pisak1, 20, 40, 930, 40)

    ' L0(i) is the distance of node i from the left end: L0(1) is 0 and L0(i) is the sum of L(1)
    ' to L(i-1), so L0(Ile_L+1) is the whole length.
    L0(1) = 0
    L0(2) = L(1)
    For i = 3 To 9
      L0(i) = L(1)
      For nr = 2 To (i - 1)
        L0(i) = L0(i) + L(nr)
      Next
    Next
    Dim Gx(4), Gy(4) As Integer
    ' At the left end, 5 is folded into 1. Type 1 draws a triangle, 2 a thick vertical bar, 4 a
    ' short horizontal bar plus a triangle, and 3 draws nothing.
    If TypPodp(1) = 5 Then TypPodp(1) = 1
    Select Case TypPodp(1)
      Case 1
        Gx(1) = 20
        Gy(1) = 41
        Gx(2) = Gx(1) + 8
        Gy(2) = Gy(1) + 8
        Gx(3) = Gx(1) - 8
        Gy(3) = Gy(2)
        Gx(4) = Gx(1)
        Gy(4) = Gy(1)
        For i = 1 To 3
          objGrafika.DrawLine(Pisak2, Gx(i), Gy(i), Gx(i + 1), Gy(i + 1))
        Next i
      Case 2
        objGrafika.DrawLine(Pisak3, 23, 31, 23, 51)
      Case 4
        Gx(1) = 20
        Gy(1) = 44
        objGrafika.DrawLine(Pisak1, Gx(1), Gy(1), Gx(1) + 20, Gy(1))
        Gx(2) = Gx(1) + 8
        Gy(2) = Gy(1) + 8
        Gx(3) = Gx(1) - 8
        Gy(3) = Gy(2)
        Gx(4) = Gx(1)
        Gy(4) = Gy(1)
        For i = 1 To 3
          objGrafika.DrawLine(Pisak2, Gx(i), Gy(i), Gx(i + 1), Gy(i + 1))
        Next i
    End Select
    objGrafika.DrawString("1", Cyfry, Brushes.Black, 16, 56)
    For i = 2 To Ile_L
      ' Nodes sit on the 910-pixel beam in proportion to length, so the total must be above 0.
      ' Example: L 4000 and 6000 put node 2 at 20 + 4000*910/10000 = 384 and the span 1 number at
      ' 20 + 2000*910/10000 = 202.
      px = 20 + (L0(i) * 910) / L0(Ile_L + 1)
      lc = 20 + ((L0(i) + L0(i - 1)) * 0.5 * 910) / L0(Ile_L + 1)
      If i < Ile_L + 1 Then PodparcieT1(px)
      objGrafika.DrawString(Format(i, ""), Cyfry, Brushes.Black, px - 4, 56)
      objGrafika.DrawString(Format(i - 1, ""), Cyfry, Brushes.Red, lc, 66)
    Next
    ' The last span number lies midway between its nodes. In the example, (4000 +
    ' 10000)*0.5*910/10000 = 637, giving x 657.
    lc = 20 + ((L0(Ile_L) + L0(Ile_L + 1)) * 0.5 * 910) / L0(Ile_L + 1)
    objGrafika.DrawString(Format(Ile_L, ""), Cyfry, Brushes.Red, lc, 66)


    ' The right end uses the same types at x 930, but type 1 also gets a base line and the bar of
    ' type 4 points left.
    If TypPodp(Ile_L + 1) >= 5 Then TypPodp(Ile_L + 1) = 1

    Select Case TypPodp(Ile_L + 1)
      Case 1, Is >= 5
        Gx(1) = 930
        Gy(1) = 41
        Gx(2) = Gx(1) + 8
        Gy(2) = Gy(1) + 8
        Gx(3) = Gx(1) - 8
        Gy(3) = Gy(2)
        Gx(4) = Gx(1)
        Gy(4) = Gy(1)
        For i = 1 To 3
          objGrafika.DrawLine(Pisak2, Gx(i), Gy(i), Gx(i + 1), Gy(i + 1))
        Next i
        objGrafika.DrawLine(Pisak2, Gx(3), Gy(3) + 3, Gx(2), Gy(3) + 3)
      Case 2
        objGrafika.DrawLine(Pisak3, 932, 31, 932, 51)
      Case 4
        Gx(1) = 930
        Gy(1) = 44
        objGrafika.DrawLine(Pisak1, Gx(1), Gy(1), Gx(1) - 20, Gy(1))
        Gx(2) = Gx(1) + 8
        Gy(2) = Gy(1) + 8
        Gx(3) = Gx(1) - 8
        Gy(3) = Gy(2)
        Gx(4) = Gx(1)
        Gy(4) = Gy(1)
        For i = 1 To 3
          objGrafika.DrawLine(Pisak2, Gx(i), Gy(i), Gx(i + 1), Gy(i + 1))
        Next i
        objGrafika.DrawLine(Pisak2, Gx(3), Gy(3) + 3, Gx(2), Gy(3) + 3)
      Case 3
    End Select
    objGrafika.DrawString(Format(Ile_L + 1, ""), Cyfry, Brushes.Black, 925, 57)

    ' With a right-end type 3, a 5 or 6 at node Ile_L is set back to 1.
    If TypPodp(Ile_L + 1) = 3 And TypPodp(Ile_L) = 5 Then TypPodp(Ile_L) = 1
    If TypPodp(Ile_L + 1) = 3 And TypPodp(Ile_L) = 6 Then TypPodp(Ile_L) = 1
    objGrafika.Dispose()
    ' Invalidate makes Paint copy the new bitmap onto the form.
    Invalidate()

  End Sub

  Private Sub Zapisz_GeoP()

    ' File number 1 must not be open elsewhere while this runs. All 8 span lines and all 9 support
    ' lines are written whatever Ile_L is, each value followed by its tag in the next print zone.
    FileOpen(1, Application.StartupPath & "\Configs\Geo.cfg", OpenMode.Output)
    Print(1, Format(Ile_L, ""), "Liczba_pretow" & vbCrLf)
    For i = 1 To 8
      Print(1, Format(L(i), ""), Format(TypPrzes(i), ""), Format(Jy(i), "####0.00"), "L" & Format(i, "") & vbCrLf)
    Next
    For i = 1 To 9
      Print(1, Format(TypPodp(i), ""), "P" & Format(i, "") & vbCrLf)
    Next

    For i = 1 To 8
      Print(1, Format(Nr_plus(i), ""), Format(Nr_doda(i), ""), Format(TypSzcze(i), "") & vbCrLf)
    Next

    FileClose(1)

  End Sub

  Private Sub MILAVAN_GeomP_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    objGrafika = e.Graphics
    ' The bitmap is copied at its own size to 10,265, and only the last result of Rysuj_belkeP is
    ' shown.
    objGrafika.DrawImage(ObszarRysowania, 10, 265, ObszarRysowania.Width, ObszarRysowania.Height)

  End Sub

#Region "Zmiana liczby prętów"
  Private Sub rbL1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL1.CheckedChanged

    ' Each handler sets the span count and updates the boxes and the total. The sketch is redrawn
    ' only by the other buttons or by Dalej.
    Ile_L = 1
    Pierwsza_Geo()

  End Sub
  Private Sub rbL2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL2.CheckedChanged

    Ile_L = 2
    Pierwsza_Geo()

  End Sub
  Private Sub rbL3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL3.CheckedChanged

    Ile_L = 3
    Pierwsza_Geo()

  End Sub
  Private Sub rbL4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL4.CheckedChanged

    Ile_L = 4
    Pierwsza_Geo()

  End Sub
  Private Sub rbL5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL5.CheckedChanged

    Ile_L = 5
    Pierwsza_Geo()

  End Sub
  Private Sub rbL6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL6.CheckedChanged

    Ile_L = 6
    Pierwsza_Geo()

  End Sub
  Private Sub rbL7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL7.CheckedChanged

    Ile_L = 7
    Pierwsza_Geo()

  End Sub
  Private Sub rbL8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL8.CheckedChanged

    Ile_L = 8
    Pierwsza_Geo()

  End Sub

#End Region

  Private Sub btnZmienL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmienL.Click

    ' Cycles the left end through types 1, 2, 3, 4 and back to 1.
    TypPodp(1) += 1
    If TypPodp(1) = 5 Then TypPodp(1) = 1
    Rysuj_belkeP()


  End Sub

  Private Sub btnZmienP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmienP.Click

    TypPodp(Ile_L + 1) = TypPodp(Ile_L + 1) + 1 '2017.07.13

    ' Testing with >= also catches a 5 or 6 read from the file.
    If TypPodp(Ile_L + 1) >= 5 Then TypPodp(Ile_L + 1) = 1
    Rysuj_belkeP()

  End Sub

  Private Sub btnNewGeo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGeo.Click

    ' Span lengths are kept; only the count and the type arrays are reset. Checking rbL1 fires its
    ' handler when it was not already checked.
    Ile_L = 1
    TypDodaW(1) = 0
    Ile_Z = 0
    rbL1.Checked = True

    For i = 1 To 9
      TypPrzes(i) = 1
      TypPodp(i) = 1
    Next

    For i = 1 To 8
      TypSzcze(i) = 0
    Next
    Pierwsza_Geo()
    Rysuj_belkeP()
  End Sub

  Private Sub btnOdswiez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdswiez.Click

    Pierwsza_Geo()
    Rysuj_belkeP()

  End Sub

End Class
