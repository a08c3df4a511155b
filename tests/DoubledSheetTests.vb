''' <summary>
''' Drives three forms of the doubled-sheet path through the shared globals: the data dialog whose
''' saved choice MILAVAN_Wita.Czytaj_cfg reads back, the sheet-choice form that lists catalogue
''' types and thicknesses and keeps the top sheet no thicker than the bottom one, and the geometry
''' form whose saved spans and support types a fresh form loads. Each test sets the globals a form
''' reads before showing it, and Okna runs a click and returns the texts of the windows it opens.
''' </summary>
Public Class DoubledSheetTests
    Inherits Srodowisko

    <Fact>
    Public Sub DataDialogSavesAndOpensTheSheetChoice()
        Dim Wybor As String = ""
        Using f As New MILAVAN2_DanebcD
            f.Show()
            f.txbB.Text = ""
            Assert.Empty(Okna(Sub() f.btnDalej.PerformClick()))      ' an empty width goes no further
            f.txbB.Text = "160"
            f.rbtS350.Checked = True
            f.rbtNegatyw.Checked = True
            Dim Opisy = Okna(Sub() f.btnDalej.PerformClick(),
                             Sub(o)
                                 Dim w = CType(o, MILAVAN_WybblachyD)
                                 Wybor = w.cmbBlachy.Items(0) & "|" & w.cmbBlachy.Items.Count & "|" & w.cmbGrubosci.Items.Count
                             End Sub)
            Assert.Equal(1, Opisy.Count)
        End Using
        Assert.Equal("T55P S350|10|6", Wybor)
        ' These are set away from the saved values, so the asserts below can only pass if
        ' Czytaj_cfg read width 160, the fourth steel flag and the negative choice.
        b = 0 : StalW(4) = 0 : Pozytyw = True
        MILAVAN.My.MyProject.Forms.MILAVAN_Wita.Czytaj_cfg()
        Assert.Equal(160.0F, b)
        Assert.Equal({0, 0, 0, 1}, {StalW(1), StalW(2), StalW(3), StalW(4)})
        Assert.False(Pozytyw)
    End Sub

    <Fact>
    Public Sub SheetChoiceReadsTheCatalogueAndKeepsTheTopSheetThinner()
        StalW(1) = 0 : StalW(2) = 0 : StalW(3) = 1 : StalW(4) = 0 : Pozytyw = True
        ' Sheet type 10 of the S320 list, which starts at BP27, is file 27 + 9 = 36; Podwoj starts
        ' above the three top-sheet entries and is expected back as 3.
        Wybr_bla_nr = 10 : Wybr_t_nr = 3 : Podwoj = 5
        Using f As New MILAVAN_WybblachyD
            f.Show()
            Assert.Equal(12, f.cmbBlachy.Items.Count)                 ' S320: BP27 to BP38
            Assert.Equal("T135 S320", f.cmbBlachy.Text)
            Assert.Equal("36", Nr_plikuS) : Assert.Equal("36", Nr_plikuV)
            Assert.Equal({"0.75", "0.88", "1.00", "1.13", "1.25", "1.50"}, f.cmbGrubosci.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
            Assert.Equal(3, f.cmbGrubosc2.Items.Count)                ' top sheet up to the bottom one
            Assert.Equal(3, Podwoj)
            Assert.Equal(CSng(0.015 * 1.0 * 135 ^ 2), Jk(3), 2)
            ' With the bottom sheet at 0.75, its thinnest, only one top-sheet entry is left.
            f.cmbGrubosci.SelectedIndex = 0
            Assert.Equal(1, f.cmbGrubosc2.Items.Count)
        End Using
        StalW(3) = 0 : StalW(2) = 1
        Using f As New MILAVAN_WybblachyD
            f.Show()
            Assert.Equal({"T135 S280"}, f.cmbBlachy.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GeometryNextWritesGeoCfgThatLoadReadsBack()
        For Each n In {"Belka.bmp", "Belka.png"}
            File.Delete(Path.Combine(Application.StartupPath, n))
        Next
        ' Sets the state the geometry form reads; with Wybr_t_nr 3 and Podwoj 2, Jy(1) later
        ' becomes Jk(3) + Jk(2) = 473.
        Kontynuacja = True : Ident = "T135 S320" : IdentGr = "1.00 + 0.75" : Jk(3) = 273 : Jk(2) = 200 : Wybr_t_nr = 3 : Podwoj = 2
        Dim Opisy As List(Of String)
        Using f As New MILAVAN_GeomD
            f.Show()
            Assert.Equal("t = 1.00 + 0.75 mm", f.lblGrub.Text)
            f.rbL3.Checked = True
            Assert.True(f.txbL3.Visible) : Assert.False(f.txbL4.Visible)
            f.txbL1.Text = "4000" : f.txbL2.Text = ""
            Assert.Empty(Okna(Sub() f.btnDalej.PerformClick()))       ' an empty span goes no further
            f.txbL2.Text = "5000" : f.txbL3.Text = "4500"
            f.btnOdswiez.PerformClick()
            Assert.Equal("Σ L = 13 500 mm", f.lblTotal.Text)
            f.btnZmienL.PerformClick()                                 ' left end: pinned -> fixed
            Opisy = Okna(Sub() f.btnDalej.PerformClick())               ' the load dialog, left without a load
        End Using
        Assert.Equal("Loads", Opisy(0))
        Assert.EndsWith(": Define load !", Opisy(1))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Belka.bmp")))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Belka.png")))
        ' These are cleared so the reopened form can get three spans, 5000 mm and a fixed left end
        ' only from the saved file.
        Ile_L = 0 : L(2) = 0 : TypPodp(1) = 0
        Using f As New MILAVAN_GeomD
            f.Show()
            Assert.Equal(3, Ile_L) : Assert.True(f.rbL3.Checked)
            Assert.Equal("5000", f.txbL2.Text)
            Assert.Equal(2, TypPodp(1))
        End Using
        Assert.Equal(CSng(273 + 200), Jy(1))
        Using f As New MILAVAN_GeomP                                   ' spans of 0 mm are refused too
            f.Show()
            f.txbL1.Text = "0" : f.txbL2.Text = "0" : f.txbL3.Text = "0"
            Assert.Empty(Okna(Sub() f.btnDalej.PerformClick()))
            ' The refused Next leaves L(1) at 4000 from the loaded file.
            Assert.Equal(4000, L(1))
        End Using
    End Sub

End Class
