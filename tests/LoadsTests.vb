''' <summary>
''' Drives the geometry and loads windows through Okna, which clicks a button and answers or closes
''' each window that opens. It then checks the module globals and the files the program writes.
''' Every test first calls Blacha36 and sets the globals the forms read, because the program keeps
''' its state there. One test follows geometry on through loads, diagrams and results. One exercises
''' the loads dialog's refusals, lap joint and span reinforcement. One shows geometry clearing
''' support types left from an earlier pass.
''' </summary>
Public Class LoadsTests
    Inherits Srodowisko

    <Fact>
    Public Sub GeometryNextAnalysesChartsAndOpensTheResults()
        ' The bitmaps are deleted first, so the existence checks below show that this run wrote
        ' them.
        For Each n In {"Loads.bmp", "Wykres.bmp", "Wezly.bmp"}
            File.Delete(Path.Combine(Application.StartupPath, n))
        Next
        Blacha36()
        Uw_cwl = 0 : Kontynuacja = True : Perfo = 2 : Podwoj = 1
        Dim Opisy As List(Of String)
        Using f As New MILAVAN_GeomD                                   ' two spans of 6000 from Geo.cfg
            f.Show()
            ' Only the loads dialog gets an answer here; Okna records every other window by title
            ' and closes it.
            Opisy = Okna(Sub() f.btnDalej.PerformClick(),
                         Sub(o)
                             If TypeOf o Is MILAVAN_Obciaz Then
                                 CType(o, MILAVAN_Obciaz).dgvObc.Rows(0).SetValues("2", "2", "0", "12000", "1.5")
                                 CType(o, MILAVAN_Obciaz).btnDalej.PerformClick()
                             End If
                         End Sub)
        End Using
        Assert.Equal({"Loads", "Moment and deflection diagrams", "Results II"}, Opisy)
        For Each n In {"Loads.bmp", "Wykres.bmp", "Wezly.bmp"}
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, n)), n)
        Next
        Assert.Equal(1, Ile_qc) : Assert.Equal(1.5F, Wspqc(1)) : Assert.Equal(12000.0F, x2q(1))
        Assert.Equal(3, NP)
        ' The load is 2 × 1.5 = 3 and the spans are 6 m, so the middle-support value 5/4 q L is
        ' 1.25 × 3 × 6 = 22.5; the band allows 0.5% either way, about 22.39 to 22.61.
        Assert.InRange(MG_RE(2, 2), 1.25 * 3 * 6 * 0.995, 1.25 * 3 * 6 * 1.005)
        Assert.Equal(CSng(Jk(3) + Jk(1)), Jstat(1))
    End Sub

    <Fact>
    Public Sub LoadDialogCatchesBadRowsMarksLapJointsAndReinforcesSpans()
        Blacha36()
        ' UwagaS becomes the title of the warning boxes, so they read "ATTENTION: ...".
        Ile_L = 2 : L(1) = 6000 : L(2) = 6000 : TotalL1 = 12000 : Ile_qc = 0 : UwagaS = "ATTENTION"
        For p As Integer = 1 To 3 : TypPodp(p) = 1 : TypPrzes(p) = 1 : Next
        Using f As New MILAVAN_Obciaz
            f.Show()
            ' An empty second value leaves the row incomplete; the dialog stays open and Ile_qc
            ' stays 0, as checked after the next refusal.
            f.dgvObc.Rows(0).SetValues("2", "", "0", "12000", "1.5")
            Assert.Equal({"ATTENTION: Complete the load data!"}, Okna(Sub() f.btnDalej.PerformClick()))
            f.dgvObc.Rows(0).SetValues("2", "x", "0", "12000", "1.5")
            Assert.Equal({"Warning!: Decimal Sign Error"}, Okna(Sub() f.btnDalej.PerformClick()))
            Assert.True(f.Visible) : Assert.Equal(0, Ile_qc)

            Assert.Equal("600", f.txbZ.Text)                          ' Opty_Z: 0.1 * 6000
            f.txbZ.Text = "2000"
            f.btnZaklad.PerformClick()
            ' 2000 is over the cap, so 690 is kept and stored as 0.69.
            Assert.Equal(5, TypPodp(2)) : Assert.Equal(0.69F, DoW2Z(2))  ' held to Maxi_Z = 1.15 * 600
            ' A second click on the same support undoes the joint, giving back type 1 and a zero
            ' length.
            f.btnZaklad.PerformClick()
            Assert.Equal(1, TypPodp(2)) : Assert.Equal(0.0F, DoW2Z(2))

            f.cmbPrzeslo.SelectedIndex = 1
            Dim Opisy = Okna(Sub() f.btnWzmoc.PerformClick(),
                             Sub(o)
                                 CType(o, MILAVAN_WzmocPr).rbtDruga.Checked = True     ' no placement chosen
                                 CType(o, MILAVAN_WzmocPr).btnDalej.PerformClick()
                             End Sub)
            Assert.Equal({"Reinforced span II", "Attention: Specify details!"}, Opisy)
            ' The refusal leaves span 2 unreinforced.
            Assert.Equal(1, TypPrzes(2))
            Opisy = Okna(Sub() f.btnWzmoc.PerformClick(),
                             Sub(o)
                                 Dim w = CType(o, MILAVAN_WzmocPr)
                                 w.rbtGrubsza.Checked = True
                                 w.cmbGrubosci.SelectedIndex = 1
                                 w.btnDalej.PerformClick()
                             End Sub)
            Assert.Equal({"Reinforced span II", "OK: Thickness increased."}, Opisy)
            Assert.Equal(2, TypPrzes(2)) : Assert.Equal(5, Nr_plus(2))
            f.btnWroc.PerformClick()
        End Using
        Assert.False(Kontynuacja)
    End Sub

    <Fact>
    Public Sub GeometryNextDropsSupportTypesLeftFromAnEarlierPass()
        Blacha36()
        Uw_cwl = 0 : Kontynuacja = True : Perfo = 2 : Podwoj = 1
        Dim Tekst As String = ""
        Using f As New MILAVAN_GeomD
            f.Show()
            ' A third span of 6000 makes 18000 in all, which is why the load row below ends at
            ' 18000.
            f.rbL3.Checked = True : f.txbL3.Text = "6000"
            ' Left by an added sheet of span 1 that reached support 2, and by a fixed right end of
            ' two spans; span 2 has no added sheet.
            TypPodp(2) = 6 : TypSzcze(1) = 20 : Nr_doda(2) = 0 : TypPodp(3) = 2
            Okna(Sub() f.btnDalej.PerformClick(),
                 Sub(o)
                     If TypeOf o Is MILAVAN_Obciaz Then
                         CType(o, MILAVAN_Obciaz).dgvObc.Rows(0).SetValues("2", "2", "0", "18000", "1.5")
                         CType(o, MILAVAN_Obciaz).btnDalej.PerformClick()
                     ElseIf TypeOf o Is MILAVAN_Wyniki2 Then
                         Tekst = Raport()
                     End If
                 End Sub)
        End Using
        ' Passing through geometry again resets the stale types of supports 2 and 3 to 1, and the
        ' leftover TypSzcze(1) to 0.
        Assert.Equal({1, 1, 0}, {TypPodp(2), TypPodp(3), TypSzcze(1)})
        ' Both supports must show the same bracketed entry in the report.
        Assert.Contains("2 : (6.7)", Tekst) : Assert.Contains("3 : (6.7)", Tekst)
    End Sub

End Class
