Public Class ReportTests
    Inherits Srodowisko

    <Fact>
    Public Sub ReportHoldsTheRatiosOfTheAnalysisAndTheTables()
        Dwa_przesla(2) : Licz()                                    ' two spans of 5000 mm under 2 kN/m2
        File.Delete(Path.Combine(Application.StartupPath, "$a2.emf"))
        Using f As New MILAVAN_Wyniki2
            f.Show()
            Assert.Equal("Results II", f.Text)
            Assert.NotNull(f.Picture2.Image)
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, "$a2.emf")))
            Assert.False(f.tbZaklad.Enabled) : Assert.True(f.tbUciagl.Enabled)
            Dim R As String = Raport()
            ' End support: R = 3/8 q L = 3.75 against R_Rd = 0.15 t h = 20.25 of the table.
            Assert.Contains(" = 3.75 / 20.25 = 18.5%", R)
            ' Middle support: R = 5/4 q L = 12.50 against the doubled, widened RB_Rd = 81.85,
            ' and M = -q L2 / 8 = -6.25 against the hogging Mp_Rd = 0.068 t h = 9.18.
            Assert.Contains(" = 12.50 / 81.85 = 15.3%", R)
            Assert.Contains(" = 6.25 / 9.18 = 68.1 %", R)
            ' Spans: 9/128 q L2 = 3.52 against M_Rd = 0.08 t h = 10.80.
            Assert.Contains(" = 3.52 / 10.80", R)
            Assert.Contains("Highest utilisation:  68.1 %", R)
            Assert.Contains("Largest deflection   L/", R)

            Okna(Sub() f.tbKoment.PerformClick(),
                 Sub(o)
                     CType(o, MILAVAN_Koment).txbNagl4.Text = "Warehouse 7"
                     CType(o, MILAVAN_Koment).btnDalej.PerformClick()
                 End Sub)
            Assert.Contains("Warehouse 7", Raport())
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, "$a2.emf")))   ' the preview drawn anew
            Okna(Sub() f.tbLogo.PerformClick(),
                 Sub(o)
                     CType(o, MILAVAN_logo).rbtLogo3.Checked = True
                     CType(o, MILAVAN_logo).btnDalej.PerformClick()
                 End Sub)
            Assert.Contains("\Logos\BPlogow.bmp", Raport())
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, "$a2.emf")))
            For Each Przycisk In {f.tbPrint, f.tbPrintW, f.tbEMF}                 ' each has W98_prt read its W_KK.txt
                File.Delete(Path.Combine(Application.StartupPath, "$a1.emf"))
                Przycisk.PerformClick()
                Assert.True(File.Exists(Path.Combine(Application.StartupPath, "$a1.emf")), Przycisk.Name)
            Next
            f.tbExit.PerformClick()
        End Using
        Assert.Equal(5, Tryb_powrotu) : Assert.False(Kontynuacja)
        Nagl4 = "" : JezykL = 0
        MILAVAN.My.MyProject.Forms.MILAVAN_Wita.Czytaj_cfg()
        Assert.Equal("Warehouse 7", Nagl4) : Assert.Equal(3, JezykL)
    End Sub

    ''' <summary>Analyses the beam and returns the report the results window writes of it.</summary>
    Private Shared Function Sprawdzenia() As String
        Licz()
        Using f As New MILAVAN_Wyniki2
            f.Show()
        End Using
        Return Raport()
    End Function

    <Fact>
    Public Sub EachSupportCheckTakesTheSectionsAndTheRowOfItsOwnSupport()
        ' A fixed left end under suction (a sagging moment) of a span thickened to 1.25 mm.
        Dwa_przesla(-2) : TypPodp(1) = 2 : TypPrzes(1) = 2 : Nr_plus(1) = 5
        Assert.Contains(" = 3.52 / 13.50 = 26.0 %", Sprawdzenia())
        ' A cantilever of 1500 mm, then a span with a 0.75 mm sheet added inside it, fixed at its end.
        Dwa_przesla(2) : L(1) = 1500 : TotalL1 = 6500 : x2q(1) = 6500 : TypPodp(1) = 3 : TypPodp(3) = 2
        TypPrzes(2) = 3 : Nr_doda(2) = 1
        Dim R As String = Sprawdzenia()
        Assert.Contains(" = 7.43 / 81.85 = 9.1%", R)                            ' support 2
        Assert.Contains(" = 5.13 / 16.06 = 31.9 %", R)                          ' the fixed end
        Assert.Contains("(5.13 / 16.06 + 5.58 / 35.44) / 1.25", R)
        ' Four spans of 5000 mm, a lap joint at support 2, sheets of 1.50 and 0.75 mm added inside
        ' spans 3 and 4: support 4, node 6, is checked with its own moment.
        Dwa_przesla(2) : Ile_L = 4 : L(3) = 5000 : L(4) = 5000 : TotalL1 = 20000 : x2q(1) = 20000
        TypPodp(2) = 5 : DoW2Z(2) = 0.5 : TypPrzes(3) = 3 : Nr_doda(3) = 6 : TypPrzes(4) = 3 : Nr_doda(4) = 1
        Assert.Contains(" = 5.57 / 9.18 = 60.7 %", Sprawdzenia())
        ' Three spans, the same lap joint, span 2 thickened to 1.50 mm: support 3 takes the weaker
        ' span 3.
        Ile_L = 3 : TotalL1 = 15000 : x2q(1) = 15000 : TypPrzes(2) = 2 : Nr_plus(2) = 6 : TypPrzes(3) = 1
        Assert.Contains(" = 5.08 / 9.18 = 55.3 %", Sprawdzenia())
        ' Suction on three spans with sheets of 0.88 and 1.13 mm added inside spans 1 and 2: over
        ' support 2 neither added sheet counts.
        Dwa_przesla(-2) : Ile_L = 3 : L(3) = 5000 : TotalL1 = 15000 : x2q(1) = 15000
        TypPrzes(1) = 3 : Nr_doda(1) = 2 : TypPrzes(2) = 3 : Nr_doda(2) = 4
        Assert.Contains(" = 4.97 / 10.80 = 46.0 %", Sprawdzenia())
    End Sub

End Class
