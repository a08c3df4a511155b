''' <summary>
''' Runs whole user paths from the start window, with Okna answering each dialog by its Name and
''' closing the rest. Each test then checks the order of windows, the globals and the report file.
''' One test picks a custom sheet through the sheet list and GeomP. One takes a typical task whose
''' beam MILAVAN_Dane builds and saves to the settings file. One calls Uklad_typowy directly for
''' each scheme code and checks the length refusal.
''' </summary>
Public Class SingleSheetTests
    Inherits Srodowisko

    <Fact>
    Public Sub CustomPlainSheetGoesThroughGeomPToTheReport()
        Dim Opisy As List(Of String), Typy As String = ""
        Using w As New MILAVAN_Wita
            w.Show()
            w.rbt1.Checked = True : w.rbt4.Checked = True
            Opisy = Okna(Sub() w.btnDalej.PerformClick(),
                Sub(o)
                    Select Case o.Name
                        Case "MILAVAN2_DanebcD" : CType(o, MILAVAN2_DanebcD).btnDalej.PerformClick()
                        Case "MILAVAN_Wybblachy"
                            Dim f = CType(o, MILAVAN_Wybblachy)
                            ' The count and first entry are read before the choice, to show which
                            ' list the sheet window loaded for these start options.
                            Typy = f.cmbBlachy.Items.Count & " " & f.cmbBlachy.Items(0)
                            f.cmbBlachy.SelectedIndex = 4
                            f.btnDalej.PerformClick()
                        Case "MILAVAN_GeomP"
                            Dim f = CType(o, MILAVAN_GeomP)
                            For k As Integer = 1 To 3 : f.btnZmienL.PerformClick() : Next   ' 1 -> 4: doubled bearing
                            f.btnDalej.PerformClick()
                        Case "MILAVAN_Obciaz"
                            CType(o, MILAVAN_Obciaz).dgvObc.Rows(0).SetValues("1.5", "1.5", "0", "12000", "1.5")
                            CType(o, MILAVAN_Obciaz).btnDalej.PerformClick()
                    End Select
                End Sub)
        End Using
        ' Titles are recorded in the order the windows appeared.
        Assert.Equal({"MILAVAN - Data III", "MILAVAN - Sheet selection", "Beam geometry", "Loads", "Moment and deflection diagrams", "Results II"}, Opisy)
        Assert.Equal("6 T40 / 266", Typy)
        Assert.Equal(4, TypW(1))
        Assert.Contains("T135 / 310  t = 1.00 mm", Raport())
        Assert.Contains(vbLf & "2xpin" & vbLf, Raport())
        ' With Perfo set to 1 the same window lists four perforated types instead of six.
        Perfo = 1
        Using f As New MILAVAN_Wybblachy
            f.Show()
            Assert.Equal("4 T45P / 334 perf.", f.cmbBlachy.Items.Count & " " & f.cmbBlachy.Items(0))
            Assert.Equal("17", Nr_plikuS)                       ' the fifth type stored falls back to the last
        End Using
    End Sub

    <Fact>
    Public Sub TypicalTaskBuildsItsBeamAndReports()
        Dim Opisy As List(Of String)
        Using w As New MILAVAN_Wita
            w.Show()
            w.rbt2.Checked = True : w.rbt3.Checked = True
            Opisy = Okna(Sub() w.btnDalej.PerformClick(),
                Sub(o)
                    Select Case o.Name
                        Case "MILAVAN_Dane"
                            Dim f = CType(o, MILAVAN_Dane)
                            f.rbtKod1.Checked = True : f.txbL.Text = "4000" : f.txbObcCh.Text = "1.2" : f.txbObcOb.Text = "1.8"
                            f.btnDalej.PerformClick()
                        Case "MILAVAN2_DanebcD" : CType(o, MILAVAN2_DanebcD).btnDalej.PerformClick()
                        Case "MILAVAN_Wybblachy" : CType(o, MILAVAN_Wybblachy).btnDalej.PerformClick()
                    End Select
                End Sub)
        End Using
        ' No geometry or loads window appears here, because the typical task builds the beam from
        ' MILAVAN_Dane alone.
        Assert.Equal({"Typical task", "MILAVAN - Data III", "MILAVAN - Sheet selection", "Moment and deflection diagrams", "Results II"}, Opisy)
        Assert.Equal({2, 4000, 4000, 8000}, {Ile_L, L(1), L(2), CInt(TotalL1)})
        ' 1.8 / 1.2 = 1.5, the same ratio that 3 / 2 gives in the next test.
        Assert.Equal(1.5, Wspqc(1), 4)
        Assert.Contains("perf.  t = ", Raport())
        ' These are cleared before the settings are reread, so the checks show the values came
        ' from the file the task wrote.
        Kod_przes = 0 : LKK = 0
        MILAVAN.My.MyProject.Forms.MILAVAN_Wita.Czytaj_cfg()
        Assert.Equal({1, 4000, 1, 0}, {Kod_przes, LKK, Perfo, Zadan})
    End Sub

    <Fact>
    Public Sub TypicalSchemesAndTheLengthRefusal()
        ' Each scheme code from 0 to 5 has one expected list of spans. Full spans take LKK = 5000,
        ' and the end pieces of codes 3 and 4 are 500.
        Dim Oczekiwane()() As Integer = {New Integer() {5000}, New Integer() {5000, 5000}, New Integer() {5000, 5000, 5000}, New Integer() {5000, 500}, New Integer() {500, 5000, 500}, New Integer() {5000, 5000, 5000, 5000}}
        LKK = 5000 : Liczba_przes = 4 : Obc_ch = 2 : Obc_ob = 3 : Wybr_t_nr = 3 : Jk(3) = 273
        Using f As New MILAVAN_Dane
            For Kod As Integer = 0 To 5
                Kod_przes = Kod
                ' Called before the form is shown, so only the globals are built.
                f.Uklad_typowy()
                Assert.Equal(Oczekiwane(Kod), Enumerable.Range(1, Ile_L).Select(Function(p) L(p)).ToArray())
                Assert.Equal(If(Kod = 4, 3, 1), TypPodp(1))
                ' Codes 3 and 4 both end in type 3 at the right, while only code 4 does at the
                ' left.
                Assert.Equal(If(Kod >= 3 And Kod <= 4, 3, 1), TypPodp(Ile_L + 1))
                ' q1c takes Obc_ch = 2, Wspqc is 3 / 2 = 1.5, and Jy(1) takes the 273 set in Jk(3)
                ' above.
                Assert.Equal({2.0F, 1.5F, 273.0F}, {q1c(1), Wspqc(1), Jy(1)})
                Assert.Equal(TotalL1, x2q(1))
            Next
            Jezyk = 1 : UwagaS = "ATTENTION" : Kod_przes = 2
            f.Show()
            f.txbL.Text = "5000"
            ' Code 2 gives three spans, so 3 × 5000 = 15000 is over 14 m and the form stays open;
            ' 3 × 4600 = 13800 passes on to the next window.
            Assert.Equal({"ATTENTION: The sheet is too long (over 14 m)!"}, Okna(Sub() f.btnDalej.PerformClick()))
            Assert.True(f.Visible)
            f.txbL.Text = "4600"
            Assert.Equal("MILAVAN - Data III", Okna(Sub() f.btnDalej.PerformClick())(0))
        End Using
    End Sub

End Class
