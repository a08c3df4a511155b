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
            Okna(Sub() f.tbLogo.PerformClick(),
                 Sub(o)
                     CType(o, MILAVAN_logo).rbtLogo3.Checked = True
                     CType(o, MILAVAN_logo).btnDalej.PerformClick()
                 End Sub)
            Assert.Contains("\Logos\BPlogow.bmp", Raport())
            f.tbExit.PerformClick()
        End Using
        Assert.Equal(5, Tryb_powrotu) : Assert.False(Kontynuacja)
        Nagl4 = "" : JezykL = 0
        MILAVAN.My.MyProject.Forms.MILAVAN_Wita.Czytaj_cfg()
        Assert.Equal("Warehouse 7", Nagl4) : Assert.Equal(3, JezykL)
    End Sub

End Class
