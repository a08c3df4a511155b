''' <summary>
''' Checks the start window's settings and labels. One test saves distinct global values with
''' Zapisz_B7cfg, clears them and reads them back with Czytaj_cfg. The other switches language with
''' the window's buttons and clicks the logo.
''' </summary>
Public Class StartScreenTests
    Inherits Srodowisko

    <Fact>
    Public Sub SettingsWrittenByZapisz_B7cfgReadBackUnchanged()
        Jezyk = 3 : JezykL = 2 : Perfo = 1 : Zadan = 0 : Kod_przes = 4 : Liczba_przes = 5 : LKK = 5500
        b = 120 : Obc_ob = 3.25 : Obc_ch = 2.5 : Pozytyw = False : Nagl4 = "Store" : Nagl6 = "Roof B"
        Wybr_bla_nr = 2 : Wybr_t_nr = 4 : StalW(4) = 1 : Uw_cwl = 1 : GammaCwla = 1.15
        Zapisz_B7cfg()
        ' These are set away from the saved values, so the checks on them pass only if Czytaj_cfg
        ' restored them.
        Jezyk = 0 : JezykL = 0 : Perfo = 0 : Zadan = 1 : Kod_przes = 0 : Liczba_przes = 0 : LKK = 0
        b = 0 : Obc_ob = 0 : Obc_ch = 0 : Pozytyw = True : Nagl4 = "" : Nagl6 = "" : StalW(4) = 0 : GammaCwla = 0
        Using f As New MILAVAN_Wita
            f.Czytaj_cfg()
        End Using
        Assert.Equal({3, 2, 1, 0, 4, 5, 5500}, {Jezyk, JezykL, Perfo, Zadan, Kod_przes, Liczba_przes, LKK})
        Assert.Equal({120.0F, 3.25F, 2.5F, 1.15F}, {b, Obc_ob, Obc_ch, GammaCwla})
        Assert.Equal({"Store", "Roof B"}, {Nagl4, Nagl6})
        Assert.False(Pozytyw)
        Assert.Equal({2, 4, 1, 1}, {Wybr_bla_nr, Wybr_t_nr, StalW(4), Uw_cwl})
    End Sub

    <Fact>
    Public Sub LanguageButtonsRelabelAndLogoCycles()
        Using f As New MILAVAN_Wita
            f.Show()
            Assert.Equal("OF TRAPEZOIDAL", f.lblTytul2.Text)
            f.btnRU.PerformClick()
            Assert.Equal("ПОДБОРА", f.lblTytul2.Text)
            Assert.Contains("Январь", f.Text)
            f.btnCZ.PerformClick()
            Assert.Equal("Netypové", f.rbt4.Text)
            ' Choosing Czech also checks rbt2a and disables GroupBox2.
            Assert.True(f.rbt2a.Checked)
            Assert.False(f.GroupBox2.Enabled)
            JezykL = 0
            ' The picture box has no PerformClick, so Kliknij raises its click through OnClick;
            ' from 0 the click sets JezykL to 2.
            Kliknij(f.pctLogo)
            Assert.Equal(2, JezykL)
        End Using
    End Sub

End Class
