' Builds, previews and prints a second results report for a member on several supports.
' Zapis_W2_dlaW98 writes a drawing script through the shared writer kan, and each toolbar action
' then writes the control file W_KK.txt and runs W98_prt.exe on it; Load, tbLogo and tbKoment also
' read the picture $a2.emf back into Picture2. The report is built in a fixed order: the message
' dictionary into Msgtxt, the input data (Rep_danych), the node table with codes (KodyW, KodyW2),
' the support checks (Wyniki_Wy), the span moment checks (MomentyTAK then Wyniki_MPrz), the peak
' utilisation and the deflections (Wyniki_Ugie). Resistances read from the Baza and BazaN data
' files reach Warunki and Warunki2 through class fields, not arguments. So each R1, M1, M2 or V1
' assignment has to follow the WartosciRd or WartosciWz call that fills its sources and come
' before the check that reads it. The page cursor Akty, the counters i and j and the peak ratio
' MaksWyk are shared by all these methods.
Imports System.IO


Public Class MILAVAN_Wyniki2
    ''' <summary>
    ''' i and j are class-level counters. Load, Zapis_W2_dlaW98, Rep_danych, KodyW, KodyW2,
    ''' MomentyTAK, WartosciRd and WartosciWz all loop with i, and WartosciWz also reads i after its
    ''' loop. A caller that needs its own index across such a call therefore declares a local one,
    ''' as Wyniki_Wy, Wyniki_MPrz and Wyniki_Ugie do. Ile_rek is the count handed to Przewin before
    ''' each resistance read.
    ''' </summary>
    Dim dod, i, Ile_rek, j As Integer
    ''' <summary>
    ''' Load and tbKoment set this to 0, and tbPrint and tbPrintW set it to 2, before the report is
    ''' rebuilt; Rep_danych tests it for 2 when it places the Wykres.bmp chart. tbLogo leaves
    ''' whatever value it finds.
    ''' </summary>
    Dim DrukKK As Integer = 0
    Dim fs As FileStream
    ''' <summary>
    ''' VVR is written by Warunki case 4 and read right after by Wyniki_Wy, which prints the Warunki
    ''' case 5 interaction check only when it is True.
    ''' </summary>
    Dim drukb, VVR As Boolean
    ''' <summary>
    ''' Numer is the node label, such as "3 : ", that Warunki and Warunki2 print at the start of
    ''' each check line; Wyniki_Wy sets it before each node's checks. Sciezka holds the Baza folder
    ''' path used by the resistance readers.
    ''' </summary>
    Dim Numer, Sciezka As String
    ''' <summary>
    ''' The _Rd values come from WartosciRd for Wybr_t_nr. The _Rdw values come from the most recent
    ''' WartosciWz call, and each new call replaces them. R1, M1, M2 and V1 are the divisors that
    ''' Warunki and Warunki2 use, and Wyniki_Wy sets them before each call. MaksWyk holds the
    ''' largest ratio found: it is zeroed in Load, and Warunki, Warunki2 and Wyniki_MPrz only raise
    ''' it through Math.Max.
    ''' </summary>
    Friend MaksWyk, R_Rd, R2_Rd, RB_Rd, Mp_Rd, M_Rd, V_Rd, _
            R1, R2, R3, M1, M2, V1, _
            R_Rdw, R2_Rdw, RB_Rdw, Mp_Rdw, M_Rdw, V_Rdw As Single
    ''' <summary>
    ''' WartosciRd fills indices 1 to Ile_t from the BazaN data file; the upper bound of 13 caps
    ''' Ile_t at 13.
    ''' </summary>
    Friend VRd(13) As Single
    ''' <summary>
    ''' Per node, the M1, M2 and V1 that the checks of Wyniki_Wy used there; 0 where none was.
    ''' </summary>
    Friend M1_W(), M2_W(), V1_W() As Single
    ''' <summary>
    ''' NRK is the support number that Wyniki_Wy hands to Warunki case 1 for the last support.
    ''' </summary>
    Dim Podp_wsp, NRK As Integer
    ''' <summary>
    ''' Wyniki_Wy sets NumerKK alongside Numer, to the number of the node whose checks are being
    ''' written.
    ''' </summary>
    Dim NumerKK As Integer

    ''' <summary>
    ''' After the logo dialog closes, rebuilds the report and repeats the two W98_prt.exe runs of
    ''' Load, leaving DrukKK and MaksWyk as they are.
    ''' </summary>
    Private Sub tbLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLogo.Click
        Dim Nr_t As Integer

        MILAVAN_logo.ShowDialog()

        Call Zapis_W2_dlaW98()
        ' Every write of W_KK.txt in this class holds a mode number, the same three values after
        ' it, and the paths of BP.wyd and BP1.wyd. Only the first number differs between callers:
        ' -20 for the run whose picture is read back, 3 for the run that follows it, -1 in
        ' tbPrint, 1 in tbPrintW and 2 in tbEMF.
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-20, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        File.Delete(Application.StartupPath & "\$a2.emf")
        Nr_t = Shell("""" & Application.StartupPath & _
               "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
        ' On a timeout, or when no new $a2.emf exists, Picture2 keeps the image it already had.
        If Nr_t = 0 And File.Exists(Application.StartupPath & "\$a2.emf") Then
            fs = New FileStream(Application.StartupPath & "\$a2.emf", FileMode.Open, FileAccess.Read)
            Picture2.Image = Image.FromStream(fs)
            fs.Close()
        End If

        ' The second run, with mode 3, works on the same script; its exit code is stored in Nr_t
        ' but not examined.
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "3, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        Nr_t = Shell("""" & Application.StartupPath & _
             "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
    End Sub


    ''' <summary>
    ''' Load enables tbZaklad only when at least one interior support has TypPodp 5.
    ''' </summary>
    Private Sub tbZaklad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbZaklad.Click
        MILAVAN_Zaklad2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Like tbWroc, saves the configuration with Zapisz_B7cfg first. Unlike tbWroc, it then sets
    ''' Tryb_powrotu to 5 and clears Kontynuacja before closing, so code that reads those shared
    ''' flags can tell the two ways out apart.
    ''' </summary>
    Private Sub tbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbExit.Click
        Call Zapisz_B7cfg()

        Tryb_powrotu = 5
        Kontynuacja = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reachable only when Load found at least one interior support whose TypPodp is neither 5 nor
    ''' 6.
    ''' </summary>
    Private Sub tbUciagl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUciagl.Click
        MILAVAN_Uciag2.ShowDialog()
    End Sub

    Private Sub tb627_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb627.Click
        MILAVAN_Pytanie3.ShowDialog()
        ' MILAVAN_F627 opens only if MILAVAN_Pytanie3 leaves the shared Kontynuacja flag True.
        If Kontynuacja Then MILAVAN_F627.ShowDialog()
    End Sub

    ''' <summary>
    ''' On opening, clears the return mode and the peak ratio and rebuilds the report. It then sorts
    ''' the interior supports into ListaPZ and ListaPSt, which decide whether tbZaklad and tbUciagl
    ''' are enabled, and sets the title for Jezyk. Last, it renders the preview picture and sizes
    ''' the scroll bar to it.
    ''' </summary>
    Private Sub MILAVAN_Wyniki2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tryb_powrotu = 0
        ' MaksWyk is reset only here, before Zapis_W2_dlaW98 fills it; later rebuilds from tbLogo,
        ' tbKoment, tbPrint and tbPrintW start from the value left by the previous one.
        MaksWyk = 0

        Dim Nr_t As Integer

        DrukKK = 0
        Call Zapis_W2_dlaW98()

        ' A first scroll range, which is replaced once the picture has been loaded.
        VScrollBar1.Minimum = -ToolStrip1.Height
        VScrollBar1.Maximum = Picture2.Height - Picture1.Height


        tbUciagl.Enabled = False

        'szukanie podpór sztywnych i zaklbków
        Ile_Z = 0
        ' Both counts restart at zero on each load. ListaPZ receives the interior supports with
        ' TypPodp 5 and ListaPSt those that are neither 5 nor 6, both filled from index 1.
        Ile_St = 0
        If Ile_L > 1 Then
            ' Only supports 2 to Ile_L are scanned, so the end supports 1 and Ile_L + 1 are never
            ' listed. With Ile_L = 1 both counts stay 0 and both buttons end up disabled.
            For i = 2 To (Ile_L)
                If TypPodp(i) = 5 Then
                    Ile_Z += 1
                    ListaPZ(Ile_Z) = i
                Else
                    If TypPodp(i) <> 6 Then
                        Ile_St += 1
                        ListaPSt(Ile_St) = i
                    End If
                End If

            Next i
        End If

        If Ile_Z > 0 Then
            tbZaklad.Enabled = True
        Else
            tbZaklad.Enabled = False
        End If

        If Ile_St > 0 Then
            tbUciagl.Enabled = True
        Else
            tbUciagl.Enabled = False

        End If

        ' A Jezyk outside 0 to 4 leaves the title as the form designer set it.
        Select Case Jezyk
            Case 0
                Me.Text = "Wyniki II"
            Case 1
                Me.Text = "Results II"
            Case 2
                Me.Text = "Результаты II"
            Case 3
                Me.Text = "Eredmenyek II"
            Case 4
                Me.Text = "Výsledky II"
        End Select


        ' Mode -20 is the run whose picture ends up in Picture2.
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-20, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        ' The report must already be rebuilt, and this run must finish before $a2.emf is read.
        ' Shell waits up to 10000 ms and gives 0 only when W98_prt has ended by then; the picture,
        ' removed before the run, is read only then and only if the run wrote it anew.
        File.Delete(Application.StartupPath & "\$a2.emf")
        Nr_t = Shell("""" & Application.StartupPath & _
                "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
        If Nr_t = 0 And File.Exists(Application.StartupPath & "\$a2.emf") Then
            fs = New FileStream(Application.StartupPath & "\$a2.emf", FileMode.Open, FileAccess.Read)
            Picture2.Image = Image.FromStream(fs)
            fs.Close()
        End If

        ' The follow-up run with mode 3 comes after the picture has been read, and its result is
        ' not checked.
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "3, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        Nr_t = Shell("""" & Application.StartupPath & _
             "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)

        ' With the picture in place, the scroll bar moves to the right edge of Picture1. Its range
        ' is reset to run from 0 to Picture2.Height − Picture1.Height, replacing the negative
        ' minimum set at the start.
        VScrollBar1.Left = Picture1.Left + Picture1.Width
        VScrollBar1.Minimum = 0
        VScrollBar1.Maximum = Picture2.Height - Picture1.Height

    End Sub

    ''' <summary>
    ''' After the comment dialog, resets DrukKK so the chart goes back to its normal place, then
    ''' rebuilds the report and re-renders the preview the same way Load does.
    ''' </summary>
    Private Sub tbKoment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbKoment.Click
        Dim Nr_t As Integer

        MILAVAN_Koment.ShowDialog()
        DrukKK = 0 'nie rysowano dotąd KK
        Call Zapis_W2_dlaW98()
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-20, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        File.Delete(Application.StartupPath & "\$a2.emf")
        Nr_t = Shell("""" & Application.StartupPath & _
               "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
        If Nr_t = 0 And File.Exists(Application.StartupPath & "\$a2.emf") Then
            fs = New FileStream(Application.StartupPath & "\$a2.emf", FileMode.Open, FileAccess.Read)
            Picture2.Image = Image.FromStream(fs)
            fs.Close()
        End If

        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "3, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        Nr_t = Shell("""" & Application.StartupPath & _
             "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)


    End Sub

    Private Sub Picture1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.Click

    End Sub

    ''' <summary>
    ''' Writes mode -1 to W_KK.txt, rebuilds the report with DrukKK = 2 and runs W98_prt.exe once;
    ''' no picture is read back. The control file is written before the rebuild here, but both are
    ''' finished before the run.
    ''' </summary>
    Private Sub tbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrint.Click
        Dim Nr_t As Integer

        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-1, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        ' DrukKK = 2 makes Rep_danych move the chart to Akty 335 whenever it would otherwise start
        ' below 170.
        DrukKK = 2
        Call Zapis_W2_dlaW98()
        Nr_t = Shell("""" & Application.StartupPath & _
            "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
    End Sub

    ''' <summary>
    ''' Same sequence as tbPrint, with mode 1 in place of -1.
    ''' </summary>
    Private Sub tbPrintW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrintW.Click
        Dim Nr_t As Integer

        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "1, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        DrukKK = 2
        Call Zapis_W2_dlaW98()
        Nr_t = Shell("""" & Application.StartupPath & _
         "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)
    End Sub


    ''' <summary>
    ''' At Value 0, Picture2 sits 60 pixels below the top of its container, and each unit of Value
    ''' moves it up one pixel; Value 100 puts its top at -40.
    ''' </summary>
    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        Picture2.Top = -VScrollBar1.Value + 60

    End Sub

    ''' <summary>
    ''' Saves the configuration and closes, leaving Tryb_powrotu and Kontynuacja unchanged.
    ''' </summary>
    Private Sub tbWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbWroc.Click
        Call Zapisz_B7cfg()
        Me.Close()
    End Sub


#Region "Wyniki"

    ''' <summary>
    ''' Writes the code row of the first node-table block. Each node from the first to Xksztalt gets
    ''' one column, 11 units apart, labelled with the message for that node's TypW. Every node whose
    ''' TypW is 1 to 6 is also recorded into PW, from index Licz_podp onward. AktyL is the y
    ''' position of the row and Lic2K the last column allowed.
    ''' </summary>
    Private Sub KodyW(ByVal Lic1K As Object, ByVal Lic2K As Object, ByVal AktyL As Object)

        Dim Lic, Xksztalt As Integer, Xw As Single, NaglowekWW As String
        ' Licz_podp restarts at 1 here; KodyW2 continues from the value this call leaves.
        Licz_podp = 1

        ' When TypPodp(1) = 3, node 1 gets a fixed Msgtxt(44) column at x = 20 and the loop starts
        ' at node 2 from that same x, so node 2 lands at 31. In the other case node 1 is at 9 + 11
        ' = 20, so the columns line up either way.
        If TypPodp(1) = 3 Then
            Xw = 20
            Lic = 2
            PW(1) = 1
            kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(AktyL, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(44))
        Else
            Lic = 1
            Xw = 9
        End If

        ' When the last support has TypPodp 3, the loop stops at NL and that end gets its own
        ' column after the loop; PW(Ile_L + 1) is set to NP.
        If TypPodp(Ile_L + 1) = 3 Then
            Xksztalt = NL
            PW(Ile_L + 1) = NP
        Else
            Xksztalt = NP
        End If

        ' Clamping to Lic2K keeps the code row inside the 14 columns that Zapis_W2_dlaW98 draws
        ' for the first block.
        If Xksztalt > Lic2K Then Xksztalt = Lic2K

        For i = Lic To Xksztalt
            ' Nodes with TypW -1 or -2 get a label but are not recorded in PW and do not advance
            ' Licz_podp. A TypW outside the listed cases keeps the previous column's label in
            ' NaglowekWW.
            Select Case TypW(i)
                Case 1
                    NaglowekWW = Msgtxt(42)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 2
                    NaglowekWW = Msgtxt(43)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 3
                    NaglowekWW = Msgtxt(44)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 5, 6
                    NaglowekWW = Msgtxt(46)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 4
                    NaglowekWW = Msgtxt(45)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case -1
                    NaglowekWW = Msgtxt(47)
                Case -2
                    NaglowekWW = Msgtxt(48)
            End Select
            ' Xw advances by 11 before each write, matching the 11-unit pitch of the table's
            ' column rules.
            Xw = Xw + 11
            kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(AktyL, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(NaglowekWW)
        Next i

        ' The extra end column is written only while there is room. With node 1 at 20, Xw after
        ' node k is 9 + 11k, so the test passes up to k = 13 and fails once all 14 columns are
        ' used.
        If TypPodp(Ile_L + 1) = 3 And Xw < 155 Then 'KK do poruszania w poziomie
            Xw = Xw + 11
            kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(AktyL, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(44))
        End If
    End Sub

    ''' <summary>
    ''' Writes the code row of the second block for nodes Lic1K to Lic2K, starting again at x = 20.
    ''' It keeps appending to PW from the Licz_podp value that KodyW left.
    ''' </summary>
    Private Sub KodyW2(ByVal Lic1K As Object, ByVal Lic2K As Object, ByVal AktyL As Object)

        Dim Xw As Single, NaglowekWW As String
        Xw = 9
        For i = Lic1K To Lic2K
            Select Case TypW(i)
                Case 1
                    NaglowekWW = Msgtxt(42)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 2
                    NaglowekWW = Msgtxt(43)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 3
                    NaglowekWW = Msgtxt(44)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 5, 6
                    NaglowekWW = Msgtxt(46)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case 4
                    NaglowekWW = Msgtxt(45)
                    PW(Licz_podp) = i
                    Licz_podp = Licz_podp + 1
                Case -1
                    NaglowekWW = Msgtxt(47)
                Case -2
                    NaglowekWW = Msgtxt(48)
            End Select
            Xw = Xw + 11
            kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(AktyL, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(NaglowekWW)
        Next i
    End Sub

    ''' <summary>
    ''' Fills ML so that each node starting a segment whose span moment is checked holds a span
    ''' number, and every other node holds 0; Wyniki_MPrz and Wyniki_Ugie both walk ML. Each
    ''' decision reads TypW(i + 1), so TypW must be defined up to NL + 1. Example with TypPodp(1) ≠
    ''' 3, NL = 3 and TypW(1..4) = 1, -1, 1, 1: ML(1) = 1, ML(2) = 0, ML(3) = 2.
    ''' </summary>
    Private Sub MomentyTAK()
        Dim P As Integer

        ' With TypPodp(1) = 3, node 1 gets no span number and numbering starts at 2.
        If TypPodp(1) = 3 Then
            P = 2
            ML(1) = 0
        Else
            P = 1
        End If
        j = P

        For i = P To NL
            Select Case TypW(i)
                ' For these node types, a following node of type -1, 1, 2, 4 or 6 gives the
                ' segment the current number and advances it. A following -2 or 3 gives 0 and
                ' leaves the number unchanged.
                Case -2, 1, 2, 4, 5
                    Select Case TypW(i + 1)
                        Case -1, 1, 2, 4, 6
                            ML(i) = j
                            j = j + 1
                        Case -2, 3
                            ML(i) = 0
                    End Select
                    Continue For
                Case -1
                    ML(i) = 0
                    Continue For
                ' A type-3 node gets 0 but still advances the counter, so the next numbered
                ' segment is one higher.
                Case 3
                    ML(i) = 0
                    j = j + 1
                    Continue For
                ' A type-6 node gets a number and advances the counter unless the next node is -2.
                Case 6
                    If TypW(i + 1) = -2 Then
                        ML(i) = 0
                    Else
                        ML(i) = j
                        j = j + 1
                    End If
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Writes the input-data section downward from the current Akty. It covers the title, the Ident
    ''' line, the sign case, the span values, the optional doubled-Z values, b, the Jk values, the
    ''' load table and the Loads, Belka, Wezly and Wykres pictures, moving Akty down after each row.
    ''' </summary>
    Private Sub Rep_danych()
        Dim Xw, Yw, AktyW1 As Single
        Dim War2, War3, Wysw2 As Boolean
        War2 = False : War3 = False : Wysw2 = True


        ' Jezyk 2 adds a leading "8,1" record.
        If Jezyk = 2 Then
            kan.WriteLine("8,1")
        End If

        ' Each "3,x,y,…" record is followed by the text it places, and each "5,x,y,w,h" record by
        ' the path of the bitmap it places; Akty supplies the y coordinate of the current row.
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,3.0,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(0))
        Akty = Akty + 5
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.9,4.0,1.,0.,0,0,0,700,5")
        kan.WriteLine(Ident & "  t = " & IdentGr & " mm")

        kan.WriteLine("3,100.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        ' Pozytyw chooses between Msgtxt(2) and Msgtxt(3); the same flag picks the p or n data
        ' files in WartosciRd and WartosciWz.
        If Pozytyw Then
            kan.WriteLine(Msgtxt(1) & ": " & Msgtxt(2))
        Else
            kan.WriteLine(Msgtxt(1) & ": " & Msgtxt(3))
        End If

        Akty = Akty + 4.5
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(4))

        Akty = Akty + 4.3

        ' One entry per span, 21 units apart: span 1 sits at x = 5 and span 4 at 68.
        For i = 1 To Ile_L
            Xw = 5 + 21 * (i - 1)
            kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine("L")
            IndexL(Format(i, ""))
            kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(" = " & Format(L(i), "###00"))
        Next i


        ' AktyW1 keeps the y of the span row so that OznZ.bmp can be placed beside it later, after
        ' more rows have been written.
        AktyW1 = Akty

        Akty = Akty + 4.3
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")

        kan.WriteLine(Msgtxt(5) & " = " & CStr(TotalL1))
        Akty = Akty + 4.3

        ' War2 becomes True when any entry of DoW2Z from 2 to Ile_L is positive; only then is the
        ' doubled-Z block written.
        For i = 2 To Ile_L
            If DoW2Z(i) > 0 Then
                War2 = True
                Exit For
            End If
        Next i

        If War2 Then
            kan.WriteLine("5,151.," & NaszFor(AktyW1 + 1, "##0.0") & ",24.8,10.8")
            kan.WriteLine(Application.StartupPath & "\OznZ.bmp")

            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(7))

            Akty = Akty + 4.3
            j = 0
            ' Entries 2 to 8 are listed, six per row and 24 units apart, so a seventh positive
            ' entry starts a new row at x = 5. Each shows 2 × Int(1000 × DoW2Z(i)), so 0.0125
            ' prints as 2*12.
            For i = 2 To 8
                If DoW2Z(i) > 0 Then
                    Xw = 5 + 24 * j
                    kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine("2*Z")
                    IndexL(Format(i, ""))
                    kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(" = 2*" & Int(1000 * DoW2Z(i)))
                    j = j + 1
                End If
                If j = 6 Then
                    j = 0
                    Akty = Akty + 4.3
                End If
            Next i
            ' Moves past the last row, which may be only partly filled.
            Akty = Akty + 4.3
        End If 'DoW2Z Ile>0

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(6) & " = " & CStr(b))
        Akty = Akty + 4.3

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(9) & " [cm4/m] J")
        IndexL("y")
        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " & Format(Jk(Wybr_t_nr), "###0.00"))

        Akty = Akty + 4.3

        ' War3 is set when any span has a TypPrzes other than 1, and the block below is written
        ' only then.
        For i = 1 To Ile_L
            If TypPrzes(i) <> 1 Then War3 = True : Exit For
        Next i

        If War3 Then
            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(10))
            Akty = Akty + 4.3
            j = 0

            ' TypPrzes 2 shows Jk(Nr_plus(i)), and TypPrzes 3 shows Jk(Nr_doda(i)) +
            ' Jk(Wybr_t_nr). Spans with 1 add no entry and do not advance j, and each row holds up
            ' to seven entries.
            For i = 1 To Ile_L
                Select Case TypPrzes(i)
                    Case 1
                    Case 2
                        Xw = 5 + 24 * j
                        kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine("J")
                        IndexL("y" & Format(i, ""))
                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(" = " & Format(Jk(Nr_plus(i)), "###0.00"))
                        j = j + 1
                    Case 3
                        Xw = 5 + 24 * j
                        kan.WriteLine("3," & NaszFor(Xw, "##0.0") & "," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine("J")
                        IndexL("y" & Format(i, ""))
                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(" = " & Format(Jk(Nr_doda(i)) + Jk(Wybr_t_nr), "###0.00"))
                        j = j + 1
                End Select

                If j = 7 Then
                    j = 0
                    Akty = Akty + 4.3
                End If
            Next i
            Akty = Akty + 4.3
        End If

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(8))
        ' When Uw_cwl > 0, GammaCwla is appended in parentheses on the same line.
        If Uw_cwl > 0 Then
            kan.WriteLine("3,,,1,1.5,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine("   (" & Msgtxt(16) & Format(GammaCwla, " 0.00 )"))
        End If

        Akty = Akty + 4.3
        ' Column headings for the load table go at x = 20, 45, 70, 95 and 120, with their units
        ' one row below.
        kan.WriteLine("3,20.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("q")
        IndexL("a")
        kan.WriteLine("3,45.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("q")
        IndexL("b")
        kan.WriteLine("3,70.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("a")
        kan.WriteLine("3,95.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("b")

        kan.WriteLine("3,120.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,2")
        kan.WriteLine("g")
        IndexL("f")

        Akty = Akty + 4.3
        kan.WriteLine("3,16.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("[kN/m2]")
        kan.WriteLine("3,41.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("[kN/m2]")
        kan.WriteLine("3,67.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("[mm]")
        kan.WriteLine("3,93.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine("[mm]")


        Akty = Akty + 4.3


        ' One row per load, 1 to Ile_qc, with columns at x = 5, 18, 43, 68, 93 and 118 and each
        ' row 4.3 below the last. With Ile_qc = 0 only the headings appear.
        For i = 1 To Ile_qc
            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(i)
            kan.WriteLine("3,18.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Format(q1c(i), "##0.00"))
            kan.WriteLine("3,43.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Format(q2c(i), "##0.00"))

            kan.WriteLine("3,68.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Format(x1q(i), "#####0"))
            kan.WriteLine("3,93.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Format(x2q(i), "#####0"))

            kan.WriteLine("3,118.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Format(Wspqc(i), "#0.00"))
            Akty = Akty + 4.3
        Next i

        ' The height of Loads.bmp grows with Uw_cwl and the number of loads: Uw_cwl = 0 and Ile_qc
        ' = 2 give 1.3 + 13.2 = 14.5.
        Yw = 1.3 + Uw_cwl * 3.2 + Ile_qc * 6.6
        kan.WriteLine("16")
        kan.WriteLine("5,0.1," & NaszFor(Akty, "##0.0") & ",178.0," & Format(Yw, "##0.0"))
        kan.WriteLine(Application.StartupPath & "\Loads.bmp")
        ' Leaves a gap of 2 below the picture.
        Akty = Akty + Yw + 2
        kan.WriteLine("17")
        kan.WriteLine("16")
        kan.WriteLine("5,0.1," & NaszFor(Akty, "##0.0") & ",176.0,16.0")
        kan.WriteLine(Application.StartupPath & "\Belka.bmp")
        Akty = Akty + 16
        ' Wezly.bmp sits directly under Belka.bmp, 16 lower, and Akty then moves 10 past its top.
        kan.WriteLine("5,0.1," & NaszFor(Akty, "##0.0") & ",176.0,5.0")
        kan.WriteLine(Application.StartupPath & "\Wezly.bmp")
        Akty = Akty + 10


        kan.WriteLine("17")
        kan.WriteLine("16")

        ' With DrukKK = 2 and Akty already past 170, Akty jumps to 335 and a blank text record is
        ' placed there, so the chart starts at 335 instead of right under the previous pictures.
        If DrukKK = 2 Then 'Drukuj po ręcznym narysowaniu KK
            If Akty > 170 Then
                Akty = 335
                kan.WriteLine("3,16.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" ")
            End If
        End If

        ' The chart is 176 wide and 80 tall, and Akty moves past it afterwards.
        kan.WriteLine("5,0.1," & NaszFor(Akty, "##0.0") & ",176.0,80")
        kan.WriteLine(Application.StartupPath & "\Wykres.bmp")
        kan.WriteLine("17")

        Akty = Akty + 80

    End Sub

    ''' <summary>
    ''' Reads the resistance set for entry Nr_twzm from the Baza files into the _Rdw fields;
    ''' WartosciRd does the same for Wybr_t_nr into the _Rd fields. One EJ table is read first, then
    ''' three value sets. The sign file matching Pozytyw gives R_Rdw, R2_Rdw and RB_Rdw, the
    ''' opposite-sign file gives Mp_Rdw, and the matching file read again gives M_Rdw. File number 1
    ''' is opened and closed for each read.
    ''' </summary>
    Private Sub WartosciWz(ByVal Nr_twzm As Integer)
        Dim K1 As String
        Dim PC As Integer
        Dim EJ(41) As Integer
        Dim PWG(41), Rdzwz As Single

        PC = 1
        Sciezka = Application.StartupPath & "\Baza\"

        ' From BP<Nr_plikuS>.dan, two lines are skipped, PC is read, the rest of that line is
        ' skipped, and PC values go into EJ. EJ and PWG have room up to index 41, so PC must not
        ' exceed 41.
        Nazwarob = "BP" & Nr_plikuS & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        K1 = LineInput(1) : K1 = LineInput(1)
        Input(1, PC)

        K1 = LineInput(1)
        For i = 1 To PC
            Input(1, EJ(i))
        Next i
        FileClose(1)


        ' Pozytyw picks the p file here and the n file for Mp_Rdw below; with Pozytyw False the
        ' two swap.
        If Pozytyw Then K1 = "p" Else K1 = "n"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        ' Ile_rek grows by 4 per entry from a base of 2, so Nr_twzm = 3 gives 10; it is handed to
        ' Przewin before the PC values are read.
        Ile_rek = 2 + 4 * (Nr_twzm - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)


        ' The first value times the first EJ, divided by 2000: PWG(1) = 6 and EJ(1) = 1000 give
        ' R_Rdw = 3. R2_Rdw is twice that.
        R_Rdw = PWG(1) * EJ(1) / 2000   '- dla rozstawu podpór 1m
        R2_Rdw = 2 * R_Rdw
        ' RB_Rdw scales 2 × R_Rdw by (0.5 + √(0.02·b / tt)) / (0.5 + √(0.2 / tt)). That factor is
        ' exactly 1 when b = 10, which makes RB_Rdw equal to R2_Rdw.
        RB_Rdw = 2 * R_Rdw * (0.5 + Math.Sqrt(0.02 * b / tt(Nr_twzm))) / (0.5 + Math.Sqrt(0.2 / tt(Nr_twzm)))


        If Pozytyw Then K1 = "n" Else K1 = "p"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        Ile_rek = 2 + 4 * (Nr_twzm - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)

        ' Rdzwz is 97 % of the first product PWG(1) × EJ(1). The search takes the first i from 2
        ' whose PWG(i) × EJ(i) falls below it.
        Rdzwz = 0.97 * PWG(1) * EJ(1)
        For i = 2 To PC
            If PWG(i) < Rdzwz / EJ(i) Then
                ' PWG(i) × (EJ(i) / 1000)² / 8: PWG = 4 and EJ = 3000 give 4 × 9 / 8 = 4.5.
                Mp_Rdw = PWG(i) * (EJ(i) / 1000) ^ 2 / 8
                Exit For
            End If
        Next i

        ' If no entry qualifies, the loop leaves the class field i at PC + 1 and the last entry,
        ' PC, is used. A match at PC gives the same value either way.
        If i >= PC Then Mp_Rdw = PWG(PC) * (EJ(PC) / 1000) ^ 2 / 8

        ' The matching-sign file is read once more for M_Rdw, with the same search.
        If Pozytyw Then K1 = "p" Else K1 = "n"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        Ile_rek = 2 + 4 * (Nr_twzm - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)

        Rdzwz = 0.97 * PWG(1) * EJ(1)
        For i = 2 To PC
            If PWG(i) < Rdzwz / EJ(i) Then
                M_Rdw = PWG(i) * (EJ(i) / 1000) ^ 2 / 8
                Exit For
            End If
        Next i
        If i >= PC Then M_Rdw = PWG(PC) * (EJ(PC) / 1000) ^ 2 / 8

    End Sub

    ''' <summary>
    ''' Does the same reads as WartosciWz, but for Wybr_t_nr and into the _Rd fields, then reads the
    ''' VRd table from BazaN. Wyniki_Wy calls it once before any check, so the _Rd values and VRd
    ''' are in place for every branch.
    ''' </summary>
    Friend Sub WartosciRd()

        Dim K1, K2 As String
        Dim PC As Integer
        Dim EJ(41) As Integer
        Dim PWG(41), Rdzwz As Single

        K1 = "" : K2 = "" : PC = 1
        Sciezka = Application.StartupPath & "\Baza\"
        ' K2 holds the BazaN folder, which is used only for the VRd read.
        K2 = Application.StartupPath & "\BazaN\"


        Nazwarob = "BP" & Nr_plikuS & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        K1 = LineInput(1) : K1 = LineInput(1)
        Input(1, PC)

        K1 = LineInput(1)
        For i = 1 To PC
            Input(1, EJ(i))
        Next i
        FileClose(1)


        If Pozytyw Then K1 = "p" Else K1 = "n"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        Ile_rek = 2 + 4 * (Wybr_t_nr - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)

        R_Rd = PWG(1) * EJ(1) / 2000   '- dla rozstawu podpór 1m
        R2_Rd = 2 * R_Rd
        RB_Rd = 2 * R_Rd * (0.5 + Math.Sqrt(0.02 * b / tt(Wybr_t_nr))) / (0.5 + Math.Sqrt(0.2 / tt(Wybr_t_nr)))


        If Pozytyw Then K1 = "n" Else K1 = "p"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        Ile_rek = 2 + 4 * (Wybr_t_nr - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)

        Rdzwz = 0.97 * PWG(1) * EJ(1)
        For i = 2 To PC
            If PWG(i) < Rdzwz / EJ(i) Then
                Mp_Rd = PWG(i) * (EJ(i) / 1000) ^ 2 / 8
                Exit For
            End If
        Next i
        If i >= PC Then Mp_Rd = PWG(PC) * (EJ(PC) / 1000) ^ 2 / 8

        If Pozytyw Then K1 = "p" Else K1 = "n"
        Nazwarob = "BP" & Nr_plikuS & K1 & ".dan"
        FileOpen(1, Sciezka & Nazwarob, OpenMode.Input)
        Ile_rek = 2 + 4 * (Wybr_t_nr - 1)
        Przewin(Ile_rek)
        For i = 1 To PC
            Input(1, PWG(i))
        Next i
        FileClose(1)

        Rdzwz = 0.97 * PWG(1) * EJ(1)
        For i = 2 To PC
            If PWG(i) < Rdzwz / EJ(i) Then
                M_Rd = PWG(i) * (EJ(i) / 1000) ^ 2 / 8
                Exit For
            End If
        Next i
        If i >= PC Then M_Rd = PWG(PC) * (EJ(PC) / 1000) ^ 2 / 8


        ' Ile_t values from BPVRN<Nr_plikuV>.dan go into VRd(1) onward.
        Nazwarob = "BPVRN" & Nr_plikuV & ".dan"
        FileOpen(1, K2 & Nazwarob, OpenMode.Input)
        For i = 1 To Ile_t
            Input(1, VRd(i))
        Next i
        FileClose(1)


    End Sub


    ''' <summary>
    ''' Prints one check line at Akty for the node in Numer, dividing by whichever of R1, M1, M2 or
    ''' V1 the caller set. It then raises MaksWyk to the ratio through Math.Max and moves Akty down
    ''' 4.5. Warunek selects the form: 1 for R_Ed / R_Rd, 2 and 20 for |M_Ed| / M_Rd, 3 for the
    ''' combined moment and reaction divided by 1.25, 4 for |V_Ed| / V_Rd, and 5 for the moment plus
    ''' (2V / V_Rd − 1)².
    ''' </summary>
    Private Sub Warunki(ByVal Warunek As Integer, ByVal Num As Integer)
        Dim Fx As Single = 0

        Select Case Warunek
            Case 1
                'Kryterium 1 Ścinanie - kombinacje graniczne
                If TypPodp(1) = 3 Then
                    ' When TypPodp(1) = 3, the reaction row is one lower than the support number:
                    ' Num = 3 reads MG_RE(2, 2).
                    Fx = MG_RE(Num - 1, 2)
                Else
                    Fx = MG_RE(Num, 2)
                End If

                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.13)        R")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" / R")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                ' Only a non-negative reaction is rated: Fx = 12 with R1 = 48 prints 25.0 % and
                ' raises MaksWyk to at least 0.25. A negative one is printed with Msgtxt(30) and
                ' leaves MaksWyk alone.
                If Fx >= 0 Then
                    kan.WriteLine(" = " & Format(Fx, "##0.00") & " / " & Format(R1, "###0.00") & " = " & Format(100 * Fx / R1, "#0.0") & "%")
                    MaksWyk = Math.Max(MaksWyk, Fx / R1)
                Else
                    kan.WriteLine("  " & Msgtxt(30) & " (R")
                    IndexL("Ed")
                    kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(" = " & Format(Fx, "####0.00") & "kN)")
                End If
                Akty = Akty + 4.5
            ' Records M1 and M2 at index MG_RR(Num) before the check. Unlike case 1, row Num of
            ' MG_RE is read without shifting.
            Case 2
                'Kryterium 2 Moment - kombinacje graniczne
                M1_W(MG_RR(Num)) = M1 : M2_W(MG_RR(Num)) = M2

                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.7)          |M")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / M")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                ' A negative moment is divided by M1, and a zero or positive one by M2; cases 3,
                ' 5, 20 and Warunki2 split the same way.
                If MG_RE(Num, 3) < 0 Then
                    kan.WriteLine(" = " & Format(Math.Abs(MG_RE(Num, 3)), "##0.00") & " / " & Format(M1, "###0.00") & " = " & Format(Math.Abs(100 * MG_RE(Num, 3) / M1), "#0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_RE(Num, 3)) / M1)
                Else
                    kan.WriteLine(" = " & Format(Math.Abs(MG_RE(Num, 3)), "##0.00") & " / " & Format(M2, "###0.00") & " = " & Format(Math.Abs(100 * MG_RE(Num, 3) / M2), "#0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_RE(Num, 3)) / M2)
                End If
                Akty = Akty + 4.5

            ' Rated only when the reaction MG_RE(Num, 2) is positive. Example: |M| / M = 3 / 6 and
            ' R / R1 = 10 / 40 give (0.5 + 0.25) / 1.25 = 0.6, printed as 60.0 %.
            Case 3
                'Kryterium 1 i 2 
                Dim Txt3 As String
                Txt3 = ") / 1.25 = ("
                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.28c)      (|M")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / M")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" + R")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" / R")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")


                If MG_RE(Num, 2) > 0 Then
                    If MG_RE(Num, 3) < 0 Then
                        kan.WriteLine(Txt3 & Format(Math.Abs(MG_RE(Num, 3)), "##0.00") & " / " & Format(M1, "###0.00") & " + " & Format(MG_RE(Num, 2), "##0.00") & " / " & Format(R1, "###0.00") & ") / 1.25 = ")
                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Format(100 * (Math.Abs(MG_RE(Num, 3)) / M1 + MG_RE(Num, 2) / R1) / 1.25, "##0.0") & " %")
                        MaksWyk = Math.Max(MaksWyk, (Math.Abs(MG_RE(Num, 3)) / M1 + MG_RE(Num, 2) / R1) / 1.25)
                    Else
                        kan.WriteLine(Txt3 & Format(Math.Abs(MG_RE(Num, 3)), "##0.00") & " / " & Format(M2, "###0.00") & " + " & Format(MG_RE(Num, 2), "##0.00") & " / " & Format(R1, "###0.00") & ") / 1.25 = ")
                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Format(100 * (Math.Abs(MG_RE(Num, 3)) / M2 + MG_RE(Num, 2) / R1) / 1.25, "##0.0") & " %")
                        MaksWyk = Math.Max(MaksWyk, (Math.Abs(MG_RE(Num, 3)) / M2 + MG_RE(Num, 2) / R1) / 1.25)
                    End If
                Else
                    ' Otherwise only Msgtxt(30) follows the formula, and MaksWyk is not touched.
                    Txt3 = ") / 1.25 "
                    kan.WriteLine(Txt3 & Msgtxt(30))
                End If
                Akty = Akty + 4.5
            ' Records V1 at index Num and rates the shear MG_SW(Num, 3) against it.
            Case 4

                'kryterium 3 sciananie - kombinacje graniczne
                V1_W(Num) = V1
                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.8)          |V")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / V")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" = " & Format(Math.Abs(MG_SW(Num, 3)), "##0.00") & " / " & Format(V1, "###0.00") & " = " & Format(Math.Abs(100 * MG_SW(Num, 3) / V1), "#0.0") & " %")

                MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_SW(Num, 3) / V1))
                ' VVR goes True only strictly above 0.5: |V| = 30 with V1 = 60 gives exactly 0.5
                ' and leaves VVR False.
                If Math.Abs(MG_SW(Num, 3) / V1) > 0.5 Then
                    VVR = True
                Else
                    VVR = False
                End If
                Akty = Akty + 4.5
            Case 5
                'Kryterium 4  Moment fo par sił poprzecznych

                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.27)        |M")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / M")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" + (( 2 V")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" /  V")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(") - 1)")
                Wykladnik("2")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")

                ' The moment is MG_SW(Num, 5) and the shear MG_SW(Num, 3). Example: |M| / M1 = 0.4
                ' and |V| / V1 = 0.75 give 0.4 + (1.5 − 1)² = 0.65, printed as 65.0 %.
                If MG_SW(Num, 5) < 0 Then
                    kan.WriteLine(" = " & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M1, "##0.00") & " + (2 * " & Format(Math.Abs(MG_SW(Num, 3)), "##0.00") & " / ")
                    kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Format(V1, "###0.00") & " - 1 )")
                    Wykladnik("2")
                    kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(" = " & Format((100 * (Math.Abs(MG_SW(Num, 5)) / M1 + ((2 * Math.Abs(MG_SW(Num, 3))) / V1 - 1) ^ 2)), "##0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_SW(Num, 5)) / M1 + (2 * Math.Abs(MG_SW(Num, 3)) / V1 - 1) ^ 2)
                Else
                    kan.WriteLine(" = " & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M2, "##0.00") & " + (2 * " & Format(Math.Abs(MG_SW(Num, 3)), "##0.00") & " / ")
                    kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Format(V1, "###0.00") & " - 1 )")
                    Wykladnik("2")
                    kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                    kan.WriteLine(" = " & Format((100 * (Math.Abs(MG_SW(Num, 5)) / M2 + ((2 * Math.Abs(MG_SW(Num, 3))) / V1 - 1) ^ 2)), "##0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_SW(Num, 5)) / M2 + (2 * Math.Abs(MG_SW(Num, 3)) / V1 - 1) ^ 2)
                End If

                Akty = Akty + 4.5

            ' Like case 2, but the moment is MG_SW(Num, 5) and M1 and M2 are recorded at index Num
            ' itself.
            Case 20
                'Kryterium 2 moment z pominiecie sily poprzecznej - kombinacje graniczne
                M1_W(Num) = M1 : M2_W(Num) = M2

                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.7)          |M")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / M")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                If MG_SW(Num, 5) < 0 Then
                    kan.WriteLine(" = " & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M1, "###0.00") & " = " & Format(Math.Abs(100 * MG_SW(Num, 5) / M1), "#0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_SW(Num, 5) / M1))
                Else
                    kan.WriteLine(" = " & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M2, "###0.00") & " = " & Format(Math.Abs(100 * MG_SW(Num, 5) / M2), "#0.0") & " %")
                    MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_SW(Num, 5) / M2))
                End If
                Akty = Akty + 4.5
        End Select

    End Sub


    ''' <summary>
    ''' Combined check at an interior node: the moment MG_SW(Num, 5) of node Num is combined with
    ''' the reaction of support Num2 and divided by 1.25, as in Warunki case 3. Only Warunek 30 does
    ''' anything; any other value prints nothing and leaves Akty unchanged.
    ''' </summary>
    Private Sub Warunki2(ByVal Warunek As Integer, ByVal Num As Integer, ByVal Num2 As Integer)
        Dim Nr_reakcji As Integer = 0

        Select Case Warunek
            Case 30
                'Kryterium 1 i 2 
                Dim Txt3 As String
                Txt3 = ") / 1.25 "
                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(Numer & "(6.28c)      (|M")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("| / M")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" + R")
                IndexL("Ed")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(" / R")
                IndexL("Rd")
                kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                ' When TypPodp(1) = 3, the reaction row is the support number minus one, the same
                ' shift as in Warunki case 1.
                If TypPodp(1) = 3 Then
                    Nr_reakcji = Num2 - 1
                Else
                    Nr_reakcji = Num2
                End If

                ' A reaction that is not positive prints Msgtxt(30) in place of the ratio and
                ' leaves MaksWyk unchanged.
                If MG_RE(Nr_reakcji, 2) > 0 Then
                    If MG_SW(Num, 5) < 0 Then
                        kan.WriteLine(Txt3 & "= (" & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M1, "###0.00") & " + " & Format(MG_RE(Nr_reakcji, 2), "##0.00") & " / " & Format(R1, "###0.00") & ") / 1.25 = ")

                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(" " & Format(100 * (Math.Abs(MG_SW(Num, 5)) / M1 + MG_RE(Nr_reakcji, 2) / R1) / 1.25, "##0.0") & " %")
                        MaksWyk = Math.Max(MaksWyk, (Math.Abs(MG_SW(Num, 5)) / M1 + MG_RE(Nr_reakcji, 2) / R1) / 1.25)

                    Else
                        kan.WriteLine(Txt3 & "= (" & Format(Math.Abs(MG_SW(Num, 5)), "##0.00") & " / " & Format(M2, "###0.00") & " + " & Format(MG_RE(Nr_reakcji, 2), "##0.00") & " / " & Format(R1, "###0.00") & ") / 1.25 = ")

                        kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                        kan.WriteLine(" " & Format(100 * (Math.Abs(MG_SW(Num, 5)) / M2 + MG_RE(Nr_reakcji, 2) / R1) / 1.25, "##0.0") & " %")
                        MaksWyk = Math.Max(MaksWyk, (Math.Abs(MG_SW(Num, 5)) / M2 + MG_RE(Nr_reakcji, 2) / R1) / 1.25)
                    End If
                Else
                    kan.WriteLine(Txt3 & Msgtxt(30))
                End If
                Akty = Akty + 4.5

        End Select
    End Sub


    ''' <summary>
    ''' Writes the deflection section: the max and min for each segment i with ML(i) &gt; 0, then
    ''' the smallest ratio of L(ML(i)) to the max values and to the absolute min values. Because it
    ''' depends on ML, MomentyTAK must have run first.
    ''' </summary>
    Private Sub Wyniki_Ugie()
        Dim UL, UPl As Single
        Dim UUL, UUPl As Single
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,3.0,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(51))

        ' 10000 stands for "no ratio yet"; if no max exceeds 1e-5, the line reads L/10000.
        UUL = 10000 : UUPl = 10000

        Akty = Akty + 6
        ' With TypPodp(1) = 3, segment 1 – 2 is printed from MG_UG(1, …) but takes no part in the
        ' ratios; the same holds for the end segment further down.
        If TypPodp(1) = 3 Then
            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine("1 - 2    max: " & Format(MG_UG(1, 1), "###0.0") & " mm")
            kan.WriteLine("3,60.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine("min: " & Format(MG_UG(1, 2), "###0.0") & " mm")

            Akty = Akty + 4.3
        End If

        For i As Integer = 1 To NL
            If ML(i) > 0 Then
                j = ML(i)
                kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine(CStr(i) & " - " & i + 1 & "    max: " & Format(MG_UG(i, 1), "###0.0") & " mm")
                ' L(ML(i)) / max: 6000 / 20 = 300, which is printed as L/300 if it is the
                ' smallest.
                If MG_UG(i, 1) > 1.0E-05 Then
                    UL = L(ML(i)) / MG_UG(i, 1)

                    UUL = Math.Min(UUL, UL)
                End If
                kan.WriteLine("3,60.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                kan.WriteLine("min: " & Format(MG_UG(i, 2), "###0.0") & " mm")
                ' Only a min below 1e-5 is rated, as |L / min|: 6000 / -4 gives 1500 and the line
                ' L/ -1500.
                If MG_UG(i, 2) < 1.0E-05 Then
                    UPl = Math.Abs(L(ML(i)) / MG_UG(i, 2))
                    UUPl = Math.Min(UUPl, UPl)
                End If
                Akty = Akty + 4.3
            End If
        Next i


        If TypPodp(Ile_L + 1) = 3 Then
            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(CStr(Ile_L) & " - " & Ile_L + 1 & "    max: " & Format(MG_UG(NL, 1), "###0.0") & " mm")
            kan.WriteLine("3,60.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine("min: " & Format(MG_UG(NL, 2), "###0.0") & " mm")
            Akty = Akty + 4.3
        End If

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        ' Int drops the fraction, so UUL = 312.7 prints as L/312.
        kan.WriteLine(Msgtxt(52) & "   L/" & CStr(Int(UUL)))
        Akty = Akty + 4.3
        ' The min line is printed only when some rated value brought UUPl below 9999.
        If (UUPl < 9999) Then
            kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(53) & "   L/ -" & CStr(Int(UUPl)))
            Akty = Akty + 4.3
        End If
    End Sub

    ''' <summary>
    ''' Writes a span moment check for each segment i with ML(i) &gt; 0, choosing resistances by the
    ''' TypPrzes of span ML(i). Type 1 uses the _Rd values from WartosciRd. Type 2 reloads the _Rdw
    ''' values for Nr_plus and uses them alone, and type 3 reloads them for Nr_doda and adds them to
    ''' the _Rd values. It relies on Wyniki_Wy having called WartosciRd and on MomentyTAK having
    ''' filled ML.
    ''' </summary>
    Private Sub Wyniki_MPrz()
        For i As Integer = 1 To NL
            If ML(i) > 0 Then
                j = ML(i)
                Select Case TypPrzes(j)
                    Case 1
                        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                        ' A positive MG_MP(i) is divided by the M_ value and any other by the Mp_
                        ' value: MG_MP = 5 with M_Rd = 20 prints 25.0 %.
                        If MG_MP(i) > 0 Then 'Rozciąganie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)       M")
                            IndexL("Ed")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(M_Rd, "###0.00"))
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i) / M_Rd), "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i) / M_Rd))
                        Else 'Ściskanie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)       |M")
                            IndexL("Ed")
                            kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine("|")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(Mp_Rd, "###0.00"))
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i) / Mp_Rd), "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i) / Mp_Rd))
                        End If
                    Case 2
                        ' WartosciWz replaces the _Rdw fields, so the values printed here belong
                        ' to Nr_plus(j) no matter what earlier checks used.
                        Call WartosciWz(Nr_plus(j))

                        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                        If MG_MP(i) > 0 Then 'Rozciąganie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)      M")
                            IndexL("Ed")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(M_Rdw, "###0.00"))
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i)) / M_Rdw, "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i)) / M_Rdw)
                        Else 'Sciskanie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)      |M")
                            IndexL("Ed")
                            kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine("|")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(Mp_Rdw, "###0.00"))

                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i)) / Mp_Rdw, "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i)) / Mp_Rdw)
                        End If


                    Case 3
                        ' The divisor is the sum of both sets: M_Rd = 20 and M_Rdw = 5 make 25.
                        Call WartosciWz(Nr_doda(j))

                        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                        If MG_MP(i) > 0 Then 'Rozciąganie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)      M")
                            IndexL("Ed")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(M_Rd + M_Rdw, "###0.00"))
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i)) / (M_Rd + M_Rdw), "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i)) / (M_Rd + M_Rdw))
                        Else 'Ściskanie
                            kan.WriteLine(CStr(i) & " - " & i + 1 & " (6.7)      |M")
                            IndexL("Ed")
                            kan.WriteLine("3,,,1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine("|")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" / M")
                            IndexL("Rd")
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(Math.Abs(MG_MP(i)), "###0.00") & " / " & Format(Mp_Rd + Mp_Rdw, "###0.00"))
                            kan.WriteLine("3,," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
                            kan.WriteLine(" = " & Format(100 * Math.Abs(MG_MP(i)) / (Mp_Rd + Mp_Rdw), "##0.0") & " %")
                            MaksWyk = Math.Max(MaksWyk, Math.Abs(MG_MP(i)) / (Mp_Rd + Mp_Rdw))
                        End If

                End Select
                ' Each checked segment takes one row of 4.3.
                Akty = Akty + 4.3
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Writes the support and interior-node checks in node order: the first support, then nodes 2
    ''' to NP − 1 by TypW, then the last support. For each node it picks resistances from the
    ''' section types on either side (TypPrzes, TypSzcze), sets R1, M1, M2 and V1, and calls Warunki
    ''' and Warunki2. Lic1 counts the supports passed, so TypPrzes(Lic1 − 1) and TypPrzes(Lic1) are
    ''' the spans to the left and right of the current support.
    ''' </summary>
    Private Sub Wyniki_Wy()
        Dim J_lewe, J_prawe As Single
        Dim Lic1, Lic2 As Integer
        Dim R11, R12, M11, M12, M21, M22 As Single
        If TypPodp(1) = 3 Then Podp_wsp = -1 Else Podp_wsp = 0

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,3.0,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(19))
        Akty = Akty + 6

        ' The _Rd values and VRd must be loaded before any branch below reads them.
        Call WartosciRd()
        ' ReDim clears M1_W, M2_W and V1_W for indices 0 to NP, so a node without a check stays at
        ' 0.
        ReDim M1_W(NP), M2_W(NP), V1_W(NP)
        '_____________________________________________________________________________________
        If TypPodp(1) = 3 Then
            ' When TypPodp(1) = 3, the first support's lines are labelled as node 2.
            Numer = "2 : " : NumerKK = 2
        Else
            Numer = "1 : " : NumerKK = 1
        End If

        ' First support: TypPrzes(1) picks the resistance set and TypPodp(1) picks the checks.
        ' TypPodp 1 gets the reaction only, 2 gets reaction, moment and combined, 4 gets the
        ' reaction against the doubled value, and 3 gets none.
        Select Case TypPrzes(1)
            Case 1
                Select Case TypPodp(1)
                    Case 1
                        R1 = R_Rd
                        Call Warunki(1, 1)
                    Case 2
                        R1 = R_Rd
                        Call Warunki(1, 1)

                        M1 = Mp_Rd : M2 = M_Rd
                        Call Warunki(2, 1) : Call Warunki(3, 1)
                    Case 3
                    Case 4
                        R1 = R2_Rd
                        Call Warunki(1, 1)
                End Select
            Case 2
                ' WartosciWz has to run before the _Rdw fields are read below.
                Call WartosciWz(Nr_plus(1))

                Select Case TypPodp(1)
                    Case 1
                        R1 = R_Rdw
                        Call Warunki(1, 1)
                    Case 2
                        R1 = R_Rdw
                        Call Warunki(1, 1)
                        M1 = Mp_Rdw : M2 = M_Rdw
                        Call Warunki(2, 1) : Call Warunki(3, 1)
                    Case 3
                    Case 4
                        R1 = R2_Rdw
                        Call Warunki(1, 1)
                End Select
            Case 3
                ' TypPrzes 3 adds the Nr_doda set to the base set. With TypPodp 4, the doubled
                ' base value R2_Rd is added to the single R_Rdw.
                Call WartosciWz(Nr_doda(1))

                Select Case TypPodp(1)
                    Case 1
                        R1 = R_Rd + R_Rdw
                        Call Warunki(1, 1)
                    Case 2
                        R1 = R_Rd + R_Rdw
                        Call Warunki(1, 1)

                        M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                        Call Warunki(2, 1) : Call Warunki(3, 1)
                    Case 3
                    Case 4
                        R1 = R_Rdw + R2_Rd
                        Call Warunki(1, 1)
                End Select
        End Select

        ' With a single span there are no interior nodes, and only the two end supports are
        ' checked.
        If Ile_L > 1 Then
            Lic1 = 1
            Lic2 = 0
            ' i is local here, so the class-level i that WartosciWz loops over does not disturb
            ' this walk.
            For i As Integer = 2 To NP - 1
                Numer = Format(i, "##0") & " : "
                NumerKK = i
                Select Case TypW(i)
                    Case 1
                        ' Example with supports at nodes 1, 4 and 7 and TypW -1 at nodes 2 and 3:
                        ' at i = 4, Lic1 becomes 2, putting span 1 on the left and span 2 on the
                        ' right.
                        Lic1 = Lic1 + 1
                        J_lewe = Jstat(i - 1)
                        J_prawe = Jstat(i)
                        ' Node Jstat values that differ by less than 2 count as one section across
                        ' the support. The right span's type alone then sets R1, M1 and M2, and
                        ' after the checks Exit Select skips the rest of this branch.
                        If Math.Abs(J_lewe - J_prawe) < 2 Then
                            Select Case TypPrzes(Lic1)
                                Case 1
                                    R1 = RB_Rd : M1 = Mp_Rd : M2 = M_Rd
                                Case 2
                                    Call WartosciWz(Nr_plus(Lic1))
                                    R1 = RB_Rdw : M1 = Mp_Rdw : M2 = M_Rdw
                                Case 3
                                    Call WartosciWz(Nr_doda(Lic1))
                                    R1 = RB_Rd + RB_Rdw : M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                            End Select
                            ' If support Lic1 itself has TypPodp 3, the reaction of support Lic1 −
                            ' 1 is used.
                            If TypPodp(Lic1) = 3 Then
                                Call Warunki(1, Lic1 - 1)
                            Else
                                Call Warunki(1, Lic1)
                            End If

                            ' Warunki 20 rates and records node i's moment; Warunki2 then combines
                            ' that moment with the reaction of support Lic1.
                            Call Warunki(20, i) 'OSR
                            Call Warunki2(30, i, Lic1)

                            If Math.Abs(J_lewe - J_prawe) < 2 Then
                                Exit Select
                            End If
                        End If
                        If TypPrzes(Lic1 - 1) = 3 Then ' puszka 2 przek
                            If TypSzcze(Lic1 - 1) = 0 Or TypSzcze(Lic1 - 1) = 10 Then
                                J_lewe = Jk(Wybr_t_nr)
                            Else
                                J_prawe = J_prawe + Jk(Nr_doda(Lic1 - 1))
                            End If
                        End If
                        If TypPrzes(Lic1) = 3 Then
                            If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                J_prawe = Jk(Wybr_t_nr)
                            Else
                                J_prawe = Jk(Wybr_t_nr) + Jk(Nr_doda(Lic1))
                                J_lewe = J_lewe + Jk(Nr_doda(Lic1))
                            End If
                        End If

                        ' When Jstat(i − 1) <= Jstat(i), the resistances follow TypPrzes of
                        ' span Lic1 − 1; otherwise they follow TypPrzes of span Lic1.
                        If Jstat(i - 1) <= Jstat(i) Then
                            Select Case TypPrzes(Lic1 - 1)
                                Case 1
                                    ' A TypSzcze of 0 or 20 on the right span keeps the base set;
                                    ' any other value adds the Nr_doda set of span Lic1.
                                    If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                        R1 = RB_Rd

                                        ' Warunki itself takes the reaction row one up when
                                        ' TypPodp(1) = 3, so the support number goes in either way.
                                        If TypPodp(1) = 3 Then
                                            Call Warunki(1, Lic1)
                                        Else
                                            Call Warunki(1, Lic1)
                                        End If


                                        M1 = Mp_Rd : M2 = M_Rd 'Without doda
                                        Call Warunki(20, i) 'OSR
                                        Call Warunki2(30, i, Lic1)
                                    Else
                                        Call WartosciWz(Nr_doda(Lic1))
                                        R1 = RB_Rd + RB_Rdw
                                        Call Warunki(1, Lic1)
                                        M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                        Call Warunki(20, i) 'OSR
                                        Call Warunki2(30, i, Lic1)
                                    End If
                                ' When the left span has TypPrzes 2, the resistances come from the
                                ' Nr_plus set of that span alone.
                                Case 2
                                    Call WartosciWz(Nr_plus(Lic1 - 1))
                                    R1 = RB_Rdw
                                    Call Warunki(1, Lic1)
                                    M1 = Mp_Rdw : M2 = M_Rdw
                                    Call Warunki(20, i) 'OSR
                                    Call Warunki2(30, i, Lic1)
                                Case 3
                                    ' For a left span of TypPrzes 3, the tests of TypSzcze for 0
                                    ' or 10 on the left and 0 or 20 on the right decide which
                                    ' Nr_doda sets are added.
                                    If TypSzcze(Lic1 - 1) = 0 Or TypSzcze(Lic1 - 1) = 10 Then
                                        If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                            R1 = RB_Rd

                                            If TypPodp(1) = 3 Then
                                                Call Warunki(1, Lic1)
                                            Else
                                                Call Warunki(1, Lic1)
                                            End If

                                            M1 = Mp_Rd : M2 = M_Rd
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        Else
                                            Call WartosciWz(Nr_doda(Lic1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        End If
                                    Else
                                        If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                            Call WartosciWz(Nr_doda(Lic1 - 1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        Else
                                            ' Both sides call for their Nr_doda sets. The second
                                            ' WartosciWz call replaces the values from the first,
                                            ' so R1 and M1 end up built from Nr_doda(Lic1) added
                                            ' to the base set.
                                            Call WartosciWz(Nr_doda(Lic1 - 1))
                                            R1 = RB_Rd + RB_Rdw
                                            M1 = Mp_Rd + Mp_Rdw
                                            Call WartosciWz(Nr_doda(Lic1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw
                                            Call Warunki(20, i) 'OSR
                                            M2 = M_Rd + M_Rdw
                                            Call Warunki2(30, i, Lic1)
                                        End If
                                    End If

                            End Select
                        Else

                            ' When Jstat(i − 1) is above Jstat(i), the right span's type decides,
                            ' with the TypSzcze tests mirrored.
                            Select Case TypPrzes(Lic1)
                                Case 1
                                    R1 = RB_Rd

                                    If TypPodp(1) = 3 Then
                                        Call Warunki(1, Lic1)
                                    Else
                                        Call Warunki(1, Lic1)
                                    End If

                                    M1 = Mp_Rd : M2 = M_Rd
                                    Call Warunki(20, i) 'OSR
                                    Call Warunki2(30, i, Lic1)
                                Case 2
                                    Call WartosciWz(Nr_plus(Lic1))
                                    R1 = RB_Rdw
                                    Call Warunki(1, Lic1)
                                    M1 = Mp_Rdw : M2 = M_Rdw
                                    Call Warunki(20, i) 'OSR
                                    Call Warunki2(30, i, Lic1)
                                Case 3
                                    If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                        If TypSzcze(Lic1 - 1) = 0 Or TypSzcze(Lic1 - 1) = 10 Then
                                            R1 = RB_Rd

                                            If TypPodp(1) = 3 Then
                                                Call Warunki(1, Lic1)
                                            Else
                                                Call Warunki(1, Lic1)
                                            End If

                                            M1 = Mp_Rd : M2 = M_Rd
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        Else
                                            Call WartosciWz(Nr_doda(Lic1 - 1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        End If
                                    Else
                                        If TypSzcze(Lic1 - 1) = 0 Or TypSzcze(Lic1 - 1) = 10 Then
                                            Call WartosciWz(Nr_doda(Lic1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        Else
                                            ' As above, the second WartosciWz call replaces the
                                            ' first, and R1, M1 and M2 for all three checks come
                                            ' from Nr_doda(Lic1) added to the base set.
                                            Call WartosciWz(Nr_doda(Lic1 - 1))
                                            R1 = RB_Rd + RB_Rdw
                                            M1 = Mp_Rd + Mp_Rdw
                                            Call WartosciWz(Nr_doda(Lic1))
                                            R1 = RB_Rd + RB_Rdw
                                            Call Warunki(1, Lic1)
                                            M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                            Call Warunki(20, i) 'OSR
                                            Call Warunki2(30, i, Lic1)
                                        End If
                                    End If
                            End Select
                        End If

                    ' TypW 5: the resistances of the left and right spans are worked out
                    ' separately and added; RB_Rd = 10 on each side gives R1 = 20.
                    Case 5
                        Lic1 = Lic1 + 1
                        Select Case TypPrzes(Lic1 - 1)
                            Case 1
                                R11 = RB_Rd : M11 = Mp_Rd : M21 = M_Rd
                            Case 2
                                Call WartosciWz(Nr_plus(Lic1 - 1))
                                R11 = RB_Rdw : M11 = Mp_Rdw : M21 = M_Rdw
                            Case 3
                                If TypSzcze(Lic1 - 1) = 0 Or TypSzcze(Lic1 - 1) = 10 Then
                                    R11 = RB_Rd : M11 = Mp_Rd : M21 = M_Rd
                                Else
                                    ' Each WartosciWz result is copied straight into R11, M11 and
                                    ' M21 (or R12, M12 and M22 below) before the next call
                                    ' replaces the _Rdw fields.
                                    Call WartosciWz(Nr_doda(Lic1 - 1))
                                    R11 = RB_Rd + RB_Rdw : M11 = Mp_Rd + Mp_Rdw : M21 = M_Rd + M_Rdw
                                End If
                        End Select

                        Select Case TypPrzes(Lic1)
                            Case 1
                                R12 = RB_Rd : M12 = Mp_Rd : M22 = M_Rd
                            Case 2
                                Call WartosciWz(Nr_plus(Lic1))
                                R12 = RB_Rdw : M12 = Mp_Rdw : M22 = M_Rdw
                            Case 3
                                If TypSzcze(Lic1) = 0 Or TypSzcze(Lic1) = 20 Then
                                    R12 = RB_Rd : M12 = Mp_Rd : M22 = M_Rd
                                Else
                                    Call WartosciWz(Nr_doda(Lic1))
                                    R12 = RB_Rdw + RB_Rd : M12 = Mp_Rdw + Mp_Rd : M22 = M_Rd + M_Rdw
                                End If
                        End Select

                        R1 = R12 + R11
                        M1 = M11 + M12
                        M2 = M21 + M22
                        Call Warunki(1, Lic1)
                        Call Warunki(20, i) 'OSR
                        Call Warunki2(30, i, Lic1)
                    ' TypW 6 adds one Nr_doda set to the base set: the left span's when its
                    ' TypPrzes is larger, otherwise the right span's. Left 3 and right 1 pick
                    ' Nr_doda(Lic1 − 1), while equal types pick Nr_doda(Lic1).
                    Case 6
                        Lic1 = Lic1 + 1
                        If TypPrzes(Lic1 - 1) > TypPrzes(Lic1) Then Call WartosciWz(Nr_doda(Lic1 - 1)) Else Call WartosciWz(Nr_doda(Lic1))
                        R1 = RB_Rd + RB_Rdw : M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw

                        Call Warunki(1, Lic1)
                        Call Warunki(20, i) 'OSR
                        Call Warunki2(30, i, Lic1)
                        Continue For
                    ' TypW -1 and -2 mark nodes inside a span. Lic1 is not advanced, so
                    ' TypPrzes(Lic1) is the span to the right of the last support passed. The
                    ' moment check runs first, then the shear check, and case 5 runs only when
                    ' case 4 set VVR.
                    Case -1
                        Select Case TypPrzes(Lic1)
                            Case 1
                                M1 = Mp_Rd : M2 = M_Rd
                                Call Warunki(20, i) 'OSR
                                ' V1 uses the VRd of the base section; the TypPrzes 2 branch uses
                                ' VRd(Nr_plus(Lic1)) and the TypPrzes 3 branch the sum of both.
                                V1 = VRd(Wybr_t_nr)
                                Call Warunki(4, i)
                                If VVR Then Call Warunki(5, i)
                            Case 2
                                Call WartosciWz(Nr_plus(Lic1))
                                M1 = Mp_Rdw : M2 = M_Rdw
                                Call Warunki(20, i) 'OSR
                                V1 = VRd(Nr_plus(Lic1))
                                Call Warunki(4, i)
                                If VVR Then Call Warunki(5, i)

                            Case 3
                                Call WartosciWz(Nr_doda(Lic1))
                                M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                Call Warunki(20, i) 'OSR
                                V1 = VRd(Wybr_t_nr) + VRd(Nr_doda(Lic1))
                                Call Warunki(4, i)
                                If VVR Then Call Warunki(5, i)

                        End Select
                    ' Same checks and resistance choice as TypW -1.
                    Case -2
                        Select Case TypPrzes(Lic1)
                            Case 1
                                M1 = Mp_Rd : M2 = M_Rd
                                Call Warunki(20, i) 'OSR
                                V1 = VRd(Wybr_t_nr)

                                Call Warunki(4, i)
                                If VVR Then Call Warunki(5, i)

                            Case 2
                                Call WartosciWz(Nr_plus(Lic1))
                                M1 = Mp_Rdw : M2 = M_Rdw
                                Call Warunki(20, i) 'OSR
                                V1 = VRd(Nr_plus(Lic1))
                                Call Warunki(4, i)

                                If VVR Then Call Warunki(5, i)
                            Case 3
                                Call WartosciWz(Nr_doda(Lic1))
                                M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                                Call Warunki(20, i) 'OSR
                                V1 = VRd(Wybr_t_nr) + VRd(Nr_doda(Lic1))


                                Call Warunki(4, i)
                                If VVR Then Call Warunki(5, i)
                        End Select
                End Select

            Next i
        End If
        ' The last support is labelled as node NP.
        Numer = Format(NP, "##0") & " : "
        ' NRK is the support number that Warunki case 1 takes for the last support, one higher when
        ' TypPodp(1) = 3, as that case moves the row up itself; cases 2 and 3 read row NR directly.
        If TypPodp(1) = 3 Then
            NRK = NR + 1
        Else
            NRK = NR
        End If

        ' Last support, chosen by the last span's TypPrzes and by TypPodp(Ile_L + 1); TypPodp 3 at
        ' that end gets no check.
        Select Case TypPrzes(Ile_L)
            Case 1
                Select Case TypPodp(Ile_L + 1)
                    Case 1
                        R1 = R_Rd
                        Call Warunki(1, NRK)
                    Case 2
                        R1 = R_Rd
                        Call Warunki(1, NRK)
                        M1 = Mp_Rd : M2 = M_Rd
                        ' Cases 2 and 3 take NR without the shift: case 2 records at MG_RR(NR),
                        ' and both read row NR of MG_RE.
                        Call Warunki(2, NR) : Call Warunki(3, NR)
                    Case 4
                        R1 = R2_Rd
                        Call Warunki(1, NRK)
                End Select
            Case 2

                Call WartosciWz(Nr_plus(Ile_L))

                Select Case TypPodp(Ile_L + 1)
                    Case 1
                        R1 = R_Rdw
                        Call Warunki(1, NRK)
                    Case 2
                        R1 = R_Rdw
                        Call Warunki(1, NRK)
                        M1 = Mp_Rdw : M2 = M_Rdw
                        Call Warunki(2, NR) : Call Warunki(3, NR)
                    Case 4
                        R1 = R2_Rdw
                        Call Warunki(1, NRK)
                End Select
            Case 3
                Call WartosciWz(Nr_doda(Ile_L))

                Select Case TypPodp(Ile_L + 1)
                    Case 1
                        R1 = R_Rd + R_Rdw
                        Call Warunki(1, NRK)
                    Case 2
                        R1 = R_Rd + R_Rdw
                        Call Warunki(1, NRK)
                        M1 = Mp_Rd + Mp_Rdw : M2 = M_Rd + M_Rdw
                        Call Warunki(2, NR) : Call Warunki(3, NR)
                    Case 4
                        R1 = R_Rdw + R2_Rd
                        Call Warunki(1, NRK)
                End Select
        End Select
    End Sub
#End Region


#Region "Z wszyskich plików Rep"

    ''' <summary>
    ''' Rebuilds the whole report script and closes kan, so every caller can run W98_prt.exe on a
    ''' finished script once this returns. The call order matters. Msgtxt must be loaded before any
    ''' text is written, and Wyniki_Wy must run WartosciRd before Wyniki_MPrz reads the _Rd values.
    ''' MomentyTAK must fill ML before Wyniki_MPrz and Wyniki_Ugie, and the peak line can only come
    ''' after both check sections have raised MaksWyk.
    ''' </summary>
    Private Sub Zapis_W2_dlaW98()
        Dim Y_nr, X_kol, Y_x, Y_kod, X_kon As Single
        Dim Ile_kol As Integer
        Dim FilePath As String
        Dim allLines As String()
        Dim tabtxt As Integer = 0


        Call Glowka()

        ' Jezyk 0 to 4 selects a dictionary in the Dict folder; no other value selects a file, so
        ' FilePath stays empty.
        Select Case Jezyk 'Definiowanie języka
            Case 0 'Polish
                FilePath = "BP7pl.txt"
            Case 1 'English
                FilePath = "BP7gb.txt"
            Case 2 'russian
                FilePath = "BP7ru.txt"
            Case 3 'HUN
                FilePath = "BP7hu.txt"
            Case 4 'CZ
                FilePath = "BP7cz.txt"
        End Select
        FilePath = Application.StartupPath & "\Dict\" & FilePath

        allLines = File.ReadAllLines(FilePath)

        ' Copy the nonempty lines to the beginning of the array.
        For i = 0 To allLines.Length - 1
            ' Blank lines are dropped, so Msgtxt(n) is the (n + 1)-th nonblank line. For a file
            ' holding a title, a blank line and then a second text, Msgtxt(1) is the second text.
            If allLines(i).Trim().Length > 0 Then
                allLines(tabtxt) = allLines(i)
                tabtxt += 1
            End If
        Next

        ' Entries of Msgtxt beyond the nonblank count keep their earlier values.
        For i = 0 To tabtxt - 1
            Msgtxt(i) = allLines(i)
        Next

        ' Every rebuild starts the page cursor at 24.
        Akty = 24
        Call Rep_danych()

        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.6,3.4,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(29))
        Akty = Akty + 2.5

        ' The first block holds at most 14 node columns, and X_kon closes the table just after the
        ' last one, at 19 + 11 × NP. NP = 5 gives 74, and NP = 14 gives the same 173 used when NP
        ' > 14.
        If NP > 14 Then
            X_kon = 173
            Ile_kol = 14
        Else
            X_kon = 16 + NP * 11 + 3
            Ile_kol = NP
        End If

        ' Three text rows, 6 apart, hold the node numbers, the x values and the codes, between
        ' four rules at Akty, +6, +12 and +18.
        Y_nr = Akty + 4
        Y_x = Y_nr + 6
        Y_kod = Y_x + 6
        kan.WriteLine("1,3.," & NaszFor(Akty, "##0.0") & ",0")
        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",1")
        kan.WriteLine("1,3.," & NaszFor(Akty + 6, "##0.0") & ",0")
        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 6, "##0.0") & ",1")
        kan.WriteLine("1,3.," & NaszFor(Akty + 12, "##0.0") & ",0")
        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 12, "##0.0") & ",1")
        kan.WriteLine("1,3.," & NaszFor(Akty + 18, "##0.0") & ",0")
        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")

        kan.WriteLine("1,3.," & NaszFor(Akty, "##0.0") & ",0")
        kan.WriteLine("1,3.," & NaszFor(Akty + 18, "##0.0") & ",1")
        kan.WriteLine("3,5.," & NaszFor(Y_nr, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
        kan.WriteLine("węzeł:")
        kan.WriteLine("3,5.," & NaszFor(Y_x, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
        kan.WriteLine("x =")
        kan.WriteLine("3,5.," & NaszFor(Y_kod, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
        kan.WriteLine("Kod")

        ' Column i, which is node i + 1, has its left rule at 19 + 11i, its node number at 23 +
        ' 11i and Int(1000 × Wspol_W(i)) at 20 + 11i. Wspol_W is read from index 0, and Int
        ' truncates, so Wspol_W(0) = 1.2345 prints as 1234 under node 1.
        For i = 0 To Ile_kol - 1
            X_kol = 19 + i * 11
            kan.WriteLine("1," & NaszFor(X_kol, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kol, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")
            X_kol = X_kol + 4
            kan.WriteLine("3," & NaszFor(X_kol, "##") & "," & NaszFor(Y_nr, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
            kan.WriteLine(i + 1)
            kan.WriteLine("3," & NaszFor(X_kol - 3, "##") & "," & NaszFor(Y_x, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
            kan.WriteLine(Int(1000 * Wspol_W(i)))
        Next i

        ' KodyW fills the code row at Y_kod and resets Licz_podp before KodyW2 continues from it.
        KodyW(1, Ile_kol, Y_kod)


        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",0")
        kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")
        Akty = Akty + 4.3

        ' Nodes 15 to NP go into a second block further down, with its own X_kon: NP = 20 gives 16
        ' + 66 + 3 = 85.
        If NP > 14 Then


            kan.WriteLine("15,49.0") 'Dodanie szerokości strony
            Akty = Akty + 16
            X_kon = 16 + (NP - 14) * 11 + 3
            Y_nr = Akty + 4
            Y_x = Y_nr + 6
            Y_kod = Y_x + 6
            kan.WriteLine("1,3.," & NaszFor(Akty, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",1")
            kan.WriteLine("1,3.," & NaszFor(Akty + 6, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 6, "##0.0") & ",1")
            kan.WriteLine("1,3.," & NaszFor(Akty + 12, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 12, "##0.0") & ",1")
            kan.WriteLine("1,3.," & NaszFor(Akty + 18, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")

            kan.WriteLine("1,3.," & NaszFor(Akty, "##0.0") & ",0")
            kan.WriteLine("1,3.," & NaszFor(Akty + 18, "##0.0") & ",1")
            kan.WriteLine("3,5.," & NaszFor(Y_nr, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
            kan.WriteLine("węzeł:")
            kan.WriteLine("3,5.," & NaszFor(Y_x, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
            kan.WriteLine("x =")
            kan.WriteLine("3,5.," & NaszFor(Y_kod, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
            kan.WriteLine("Kod")

            kan.WriteLine("1,19.," & NaszFor(Akty, "##0.0") & ",0")
            kan.WriteLine("1,19.," & NaszFor(Akty + 18, "##0.0") & ",1")


            ' Columns restart at x = 19 for node 15, reading Wspol_W from index 14 onward.
            For i = 14 To NP - 1
                X_kol = 19 + (i - 14) * 11
                kan.WriteLine("1," & NaszFor(X_kol, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",0")
                kan.WriteLine("1," & NaszFor(X_kol, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")
                X_kol = X_kol + 4
                kan.WriteLine("3," & NaszFor(X_kol, "##") & "," & NaszFor(Y_nr, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
                kan.WriteLine(i + 1)
                kan.WriteLine("3," & NaszFor(X_kol - 3, "##") & "," & NaszFor(Y_x, "##0.0") & ",1,1.4,3.3,1.,0.,0,0,0,400,5")
                kan.WriteLine(Int(1000 * Wspol_W(i)))
            Next i

            ' KodyW2 continues the PW list from where KodyW stopped.
            KodyW2(15, NP, Y_kod)

            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty, "##0.0") & ",0")
            kan.WriteLine("1," & NaszFor(X_kon, "###0.0") & "," & NaszFor(Akty + 18, "##0.0") & ",1")
        End If

        ' Leaves room below the table before the check section starts.
        Akty = Akty + 24
        Call Wyniki_Wy()

        ' MomentyTAK must run before Wyniki_MPrz, which walks ML.
        Call MomentyTAK()
        Call Wyniki_MPrz()

        kan.WriteLine("3,50.," & NaszFor(Akty + 0.5, "##0.0") & ",1,1.8,3.6,1.,0.,0,0,0,700,5")
        ' MaksWyk is a ratio, so 0.873 prints as 87.3 %.
        kan.WriteLine(Msgtxt(50) & "  " & Format(100 * MaksWyk, "###0.0") & " %")

        Akty = Akty + 5


        Call Wyniki_Ugie()

        Call Nozka()

        ' Closing kan finishes the script; the callers run W98_prt.exe only after this method
        ' returns.
        kan.Close()

    End Sub

    ''' <summary>
    ''' Writes mode 2 and runs W98_prt.exe on the script from the last rebuild, without rebuilding
    ''' it first.
    ''' </summary>
    Private Sub tbEMF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEMF.Click
        Dim Nr_t As Integer
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "2, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath & "\BP.wyd")
        PrintLine(1, Application.StartupPath & "\BP1.wyd")
        FileClose(1)
        Nr_t = Shell("""" & Application.StartupPath & _
                "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", vbHide, True, 10000)


    End Sub


#End Region

    Private Sub MILAVAN_Wyniki2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click

    End Sub
End Class
