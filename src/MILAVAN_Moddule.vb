''' <summary>
''' Holds the program's shared state as public module fields and the helpers that read and write it.
''' CzytajSng turns typed text into a Single whichever decimal sign the current culture uses, and
''' NaszFor formats numbers with a dot for output. Glowka opens the shared writer kan, writes a page
''' header and leaves kan open. IndexL, Wykladnik and Nozka then append records to it, and Nozka
''' moves the vertical position Akty. Zapisz_B7cfg and Czytaj_Geo save and load settings through
''' file number 1, which must not be open elsewhere when they run.
''' </summary>
Module MILAVAN_Moddule

    ''' <summary>
    ''' In each of these declarations, a name without its own As clause takes the type of the next
    ''' As clause, so Jezyk through Perfo are Integer.
    ''' </summary>
    Public Podwoj As Integer, PodwojS As String, Jezyk, JezykL, Liczba_przes, LKK, Szuka, Kod_przes, Ile_blach, Ile_blachzw, Ile_blachzakl, Perfo As Integer
    Public Zadan, Ile_t, Ile_St, Ile_Z, Ister, Ister_ob, Ister_wyb, fyb, Nr_obc_edy, Nr_prze_edy, StalWyb, Ugie, Uw_cwl As Integer
    Public Wybr_bla_nr, Wybr_t_nr, Wybr_bla134, Wybr_bla117, i, j, k, ilekka, ilekka2, ilekka3, Ile_L, Fireyes, nrOK, nrOK2, nrOK3 As Integer
    Public Akty, b, Obc_ob, Obc_ch, TotalL1, Firelim, Fire_obl, GammaCwla, Gwyb, Gwyb2, Gwyb3 As Single
    Public Kontynuacja, Pozytyw, Wyjscie_Czytaj_ekr As Boolean

    ''' <summary>
    ''' Finds the culture's decimal sign by formatting 1.2 and then swaps every comma or dot in Txt
    ''' to that sign before converting; for example, under a comma culture "2.5" becomes "2,5" and
    ''' yields 2.5. WyjscieSng reports success to the caller.
    ''' </summary>
    Public Function CzytajSng(ByVal Txt) As Single
        ' Set first so that only the blank-input and error paths clear it.
        WyjscieSng = True
        On Error GoTo ble

        Dim nrS As String
        ' Gives "1.2" or "1,2", depending on the current culture.
        nrS = Format(1.2, "#.#")
        Dim Nr1, t, zmiana As Integer

        If Mid(nrS, 2, 1) = "." Then
            zmiana = 0
        Else
            zmiana = 1
        End If
        ' Blank input returns 0 but is still flagged as a failure through WyjscieSng.
        If Txt = "" Or Txt = " " Then
            CzytajSng = 0
            WyjscieSng = False
            Exit Function
        End If

        t = Len(Txt)
        For Nr1 = 1 To t
            Select Case zmiana
                Case 0
                    If Mid(Txt, Nr1, 1) = ","c Then
                        ' Txt is ByVal, so the in-place Mid replacement leaves the caller's
                        ' variable unchanged.
                        Mid(Txt, Nr1, 1) = "."c
                    End If
                Case 1
                    If Mid(Txt, Nr1, 1) = "."c Then
                        Mid(Txt, Nr1, 1) = ","c
                    End If
            End Select

        Next Nr1
        ' A string that is still not numeric raises an error here and jumps to ble.
        Return CType(Txt, Single)
ble:
        ' Error 13 is the runtime's type-mismatch code. In the other branch the return value was
        ' never assigned, so the function also yields 0.
        Select Case Err.Number
            Case 13
                MsgBox("Decimal Sign Error", MsgBoxStyle.Exclamation, "Warning!")
                CzytajSng = 0
            Case Else
                MsgBox("Some error " & Format(Err.Number, ""), MsgBoxStyle.Exclamation, "Warning!")
        End Select
        WyjscieSng = False
    End Function
    Public WyjscieSng As Boolean

    Public DL14Styl, Tryb_powrotu As Integer
    Public Ident, IdentGr, Nagl4, Nagl6 As String
    Public Nazwarob, Nr_plikuS, Nr_plikuV, UwagaS As String
    ''' <summary>
    ''' Shared by Glowka, IndexL, Wykladnik and Nozka; after Glowka it points at BP.wyd, and whoever
    ''' uses it must close it.
    ''' </summary>
    Public kan As System.IO.StreamWriter
    Public Nr_podp_edy As UShort
    Public AktPZ As Integer
    Public nrL As Object
    Public NP, NL, NR, Nr_prze_edy1, A_ram, Nr_podp_Uc, Ile_wkr, Ile_wkr2, PrzypadZakl, PrzypadZak2, PrzypadUciag, PrzypadUci2 As Integer
    Public Zlok, Zopt, Zmax, Zmin As Integer
    Public NazwaWkr As String
    Public Nos_lacz, Nos_lacz1, Nos_lacz2, Nos_lacz3, Muc, Quc, t_do_lacz, t_do_lacz2, t1A, t2B, t3P, t3L, MomZak, SipZak1, SipZak2 As Single
    Public NrParam As Integer
    Public Licz_podp As Object
    ''' <summary>
    ''' Equals 180/π, so multiplying a value in radians by rad gives degrees.
    ''' </summary>
    Public Const rad As Double = 57.2957795130823

    ''' <summary>
    ''' VB array bounds are upper indices, so b_poza(45) has 46 elements, 0 through 45.
    ''' </summary>
    Public b_poza(45) As Boolean
    Public L(8), Nr_doda(8), Nr_plus(8), StalW(4), TypDodaW(9), TypSzcze(8), StalBla(43) As Integer
    Public Stal(4) As String
    Public Infol(45), TypPodp(9), Ile_wars(9), DrukdodL1(43), DrukdodL2(43), DrukdodL3(43), TypPrzes(9), ZnalW(43), ZnalW2(43), ZnalW3(43) As Integer
    Public bmax(43), bmax1(43), bmax2(43), bmax3(43) As Single
    Public JminOK(43), JmaxOK(43), JminOK2(43), JmaxOK2(43), JminOK3(43), JmaxOK3(43), Jstat(22) As Single
    Public tOK(43), tOK2(43), tOK3(43), gk(43), GOK(43), GOK2(43), GOK3(43) As Single
    Public Jk(13), Jy(13), tt(13) As Single
    Public WykorzU(43), WykorzU2(43), WykorzU3(43), WykorzW(43), WykorzW2(43), WykorzW3(43) As Single
    Public Z(7), DoW2Z(8), WspolCwla(5) As Single
    Public NazOKS(45), NazOK2S(43), NazOK3S(43) As String
    Public wer As String = "ver. 7.4.7"

    Public Nr_m_ca As Integer = 1
    Public Msgtxt(60) As String

    ''' <summary>
    ''' Writes the same header twice: first to BP1.wyd, which is then closed, then to BP.wyd, which
    ''' stays open in kan. Both files are overwritten as Unicode. Each record that starts with "3,"
    ''' is followed by its text line.
    ''' </summary>
    Public Sub Glowka()
        Dim NazwaLogo As String
        NazwaLogo = ""
        ' The loop counter is the module field i, so after a call i holds 3.
        For i = 1 To 2
            If i = 1 Then
                kan = New System.IO.StreamWriter(Application.StartupPath & "\BP1.wyd", False, System.Text.Encoding.Unicode)
            Else
                kan = New System.IO.StreamWriter(Application.StartupPath & "\BP.wyd", False, System.Text.Encoding.Unicode)
            End If
            kan.WriteLine("1,178.,0.,0,1")
            kan.WriteLine("1,178.,0.1,1")
            kan.WriteLine("1,0.,0.,0")
            kan.WriteLine("1,177.,0.,1")
            kan.WriteLine("1,177.,15.,1")
            kan.WriteLine("1,0.,15.,1")
            kan.WriteLine("1,0.,0.,1")
            kan.WriteLine("1,143.,15.,0")
            kan.WriteLine("1,143.,0.,1")
            kan.WriteLine("5,2.,2.,47.6,12.0")
            ' A JezykL outside 0–4 leaves NazwaLogo empty, so the written path ends at the Logos
            ' folder.
            Select Case JezykL
                Case 0, 1
                    NazwaLogo = "BPlogon.bmp"
                Case 2
                    NazwaLogo = "BPlogoU.bmp"
                Case 3
                    NazwaLogo = "BPlogow.bmp"
                Case 4
                    NazwaLogo = "SATJAMPR4.bmp"
            End Select
            kan.WriteLine(Application.StartupPath & "\Logos\" & NazwaLogo)
            kan.WriteLine("3,55.,6.,1,2.5,4.5,1.,0.,0,0,0,700,5")
            kan.WriteLine(Nagl4)
            kan.WriteLine("3,55.,12.,1,1.8,4.0,1.,0.,0,0,0,700,5")
            kan.WriteLine(Nagl6)
            kan.WriteLine("3,145.,7.5,1,1.7,3.5,1.,0.,0,0,0,400,5")
            ' Dropping the last three characters of TimeString removes the seconds, so "14:05:33"
            ' is written as "14:05".
            kan.WriteLine(Format(Now, "dd/MM/yy") & "   " & Mid(TimeString, 1, Len(TimeString) - 3))
            kan.WriteLine("3,145.,12.0,1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(MILAVAN_Moddule.wer)
            kan.WriteLine("3,1.,20.0,1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(".")
            ' Runs once per pass, so one call raises Akty by 160.
            Akty = Akty + 80
            ' Only the first writer is closed; the BP.wyd writer must stay open for the later
            ' record writers.
            If i = 1 Then
                kan.Close()
            End If
        Next i

    End Sub
    Public Sub IndexL(ByVal Litera As String)

        kan.WriteLine("3,,@1.0,1,1.37,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(Litera)
        kan.WriteLine("3,,@-1.,1,0.5,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(" ")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Formats with the given pattern and then turns commas into dots, so output does not depend on
    ''' culture; for example, 12.34 with "##0.0" gives "12.3" even where Format produced "12,3".
    ''' </summary>
    Public Function NaszFor(ByVal liczba, ByRef ASt) As String
        Dim Tekst As String
        Tekst = Format(liczba, ASt)
        Return Replace(Tekst, ",", ".")

    End Function
    ''' <summary>
    ''' Moves Akty down by 4 and writes Msgtxt(24) there. It then draws a closed five-point outline
    ''' from Akty-4 to Akty+2 at x 2 and 175, and adds a blank text record at Akty+12. With Akty 160
    ''' the text sits at 164.0 and the box spans 160.0 to 166.0.
    ''' </summary>
    Public Sub Nozka()

        Akty = Akty + 4.0
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.4,3.,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(24))
        kan.WriteLine("1,2.," & NaszFor(Akty - 4.0, "###0.0") & ",0,1")
        kan.WriteLine("1,175.," & NaszFor(Akty - 4.0, "###0.0") & ",1,1")
        kan.WriteLine("1,175.," & NaszFor(Akty + 2.0, "###0.0") & ",1,1")
        kan.WriteLine("1,2.," & NaszFor(Akty + 2.0, "###0.0") & ",1,1")
        kan.WriteLine("1,2.," & NaszFor(Akty - 4.0, "###0.0") & ",1,1")
        kan.WriteLine("3,10.," & NaszFor(Akty + 12.0, "##0.0") & ",1,1.5,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" ")
        Exit Sub
    End Sub
    Public Ile_qc, Typobc(8) As Integer
    Public tk(14), Wspol_W(23) As Single
    Public TypW(23), ML(25) As Integer
    Public Wspqc(8), q1c(8), q2c(8), q1o(8), q2o(8), x1q(8), x2q(8) As Single
    Public MG_SW(29, 6), MG_DS(25, 3), MG_MP(25), MG_RE(50, 3), MG_UG(25, 2), MG_UGP(25, 76, 2), MG_MPP(25, 54, 3) As Single
    Public MG_RR(50) As Integer
    Public Nuc(3) As Single
    Public ListaPZ(7), PW(9) As Integer
    Public ListaPSt(9) As Object
    ''' <summary>
    ''' Int(x + 0.99) rounds up any fraction above 0.01. With L1 6000, L2 4500 and hbl 135, the
    ''' terms are 600 and Max(100, 203) = 203, so the result is 600.
    ''' </summary>
    Public Function Opty_Z(ByVal hbl, ByVal L1, ByVal L2) As Integer
        Return Math.Max(CInt(Int(0.1 * Math.Max(L1, L2) + 0.99)), CInt(Math.Max(100, Int(1.5 * hbl + 0.99))))
    End Function
    Public Function Maxi_Z() As Integer
        ' Reads the module field Zopt, so Zopt must be set first; with Zopt 600 this gives
        ' Int(690.99) = 690.
        Maxi_Z = Int(1.15 * Zopt + 0.99)

    End Function
    Public Function Mini_Z(ByVal hbl) As Integer
        ' Caps 0.9·Zopt (rounded up) at 1000, then raises it to at least Max(100, 1.5·hbl rounded
        ' up); with Zopt 600 and hbl 135, 540 beats 203 and 540 is returned.
        Return Math.Max(CInt(Math.Min(Int(0.9 * Zopt + 0.99), 1000)), CInt(Math.Max(100, Int(1.5 * hbl + 0.99))))

    End Function
    ''' <summary>
    ''' Reads and discards Ile_rek lines from file number 1, which must already be open for input.
    ''' </summary>
    Public Sub Przewin(ByVal Ile_rek)
        Dim linia As String
        For j As Integer = 1 To Ile_rek
            linia = LineInput(1)
        Next
    End Sub
    ''' <summary>
    ''' Clears Kontynuacja when Wsp·LKK exceeds 14; with Kod_przes 2 and LKK 5000, 0.003·5000 = 15,
    ''' so it becomes False. Any code outside 0–5 leaves Wsp at 0, so the check always passes.
    ''' </summary>
    Public Sub Sprawdz_dlug()
        Kontynuacja = True
        Dim Wsp As Single
        Select Case Kod_przes
            Case 0
                Wsp = 0.001F
            Case 1
                Wsp = 0.002F
            Case 2, 5
                Wsp = 0.003F
            Case 3
                Wsp = 0.0011F
            Case 4
                Wsp = 0.0012F
        End Select
        If Wsp * LKK > 14.0 Then Kontynuacja = False
    End Sub
    Public Sub Wykladnik(ByVal Litera As String)

        kan.WriteLine("3,,@-1.0,1,1.37,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(Litera)
        kan.WriteLine("3,,@1.,1,0.5,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(" ")
    End Sub
    ''' <summary>
    ''' Matches the first four characters of Ident, so the trailing space in "T40 " and "T80 " is
    ''' part of the key. An unmatched prefix leaves po, fi and hbl as the caller passed them.
    ''' </summary>
    Public Sub Wyroznik(ByVal Ident, ByRef po, ByRef fi, ByRef hbl)
        Select Case Mid(Ident, 1, 4)
            Case "T40 "
                po = 0.266
                fi = 54.4
                hbl = 40
            Case "T45 "
                po = 0.196
                fi = 56.0
                hbl = 45
            Case "T45P"
                po = 0.3335
                fi = 63.2
                hbl = 46
            Case "T50P"
                po = 0.26
                fi = 48.0
                hbl = 50
            Case "T55P"
                po = 0.235
                fi = 63.0
                hbl = 55
            Case "T60P"
                po = 0.235
                fi = 61.5
                hbl = 60
            Case "T80 "
                po = 0.28
                fi = 60.0
                hbl = 78
            Case "T92P"
                po = 0.305
                fi = 60.97
                hbl = 92
            Case "T130"
                po = 0.335
                fi = 65.0
                hbl = 130
            Case "T135"
                po = 0.31
                fi = 71.48
                hbl = 135
            Case "T150"
                po = 0.29
                fi = 70.4
                hbl = 150
            Case "T155"
                po = 0.29
                fi = 73.0
                hbl = 154
            Case "T160"
                po = 0.26
                fi = 76.0
                hbl = 155.7
            Case "T200"
                po = 0.4275
                fi = 72.0
                hbl = 200
        End Select
    End Sub
    ''' <summary>
    ''' Overwrites MILAVAN.cfg. Each PrintLine puts its values in print zones and ends with a label,
    ''' and Single values go through NaszFor so the file always uses dot decimals.
    ''' </summary>
    Public Sub Zapisz_B7cfg()
        FileOpen(1, Application.StartupPath & "\Configs\MILAVAN.cfg", OpenMode.Output)
        PrintLine(1, Jezyk, JezykL, "jezyki")
        PrintLine(1, Ile_blachzw, Ile_blachzakl, "Ileblachzw/zakl")
        PrintLine(1, Perfo, Zadan, "Perfo/Zadan")
        PrintLine(1, Kod_przes, Liczba_przes, "Kod_przes|Liczba_prxes")
        PrintLine(1, LKK, "L")
        PrintLine(1, NaszFor(b, "##0."), "b")
        PrintLine(1, NaszFor(Obc_ob, "###0.00"), "Obci_obl")
        PrintLine(1, NaszFor(Obc_ch, "###0.00"), "Obci_chr")
        PrintLine(1, Int(Ugie), "Ugie")
        ' The flag is stored as "1" or "0", and each value carries its own label text.
        If Pozytyw Then
            PrintLine(1, "1", "Pozytyw")
        Else
            PrintLine(1, "0", "Negatyw")
        End If
        ' Print with vbCrLf writes the header texts as raw lines, without print-zone formatting.
        Print(1, Nagl4 & vbCrLf)
        Print(1, Nagl6 & vbCrLf)
        PrintLine(1, Fireyes, NaszFor(Firelim, "###0.0"), "Fire")
        PrintLine(1, Int(Wybr_bla_nr), Int(Wybr_t_nr), "Wybrana_blacha&grub")
        PrintLine(1, Int(StalW(1)), Int(StalW(2)), Int(StalW(3)), Int(StalW(4)), "Stal")
        PrintLine(1, Int(Uw_cwl), NaszFor(GammaCwla, "0.00"), "Ciezar_wla")
        FileClose(1)

    End Sub

''' <summary>
    ''' Window title, span-count and span-length labels and the two end-support buttons of the
    ''' geometry forms, in the language Jezyk.
    ''' </summary>
    Public Function Teksty_geom() As String()
        ' Jezyk 1 and any unlisted value fall to the English labels in Case Else.
        Select Case Jezyk
            Case 0
                Return {"Geometria belki", "Liczba przęseł", "Rozpiętości [mm]:", "Zmień podporę lewą", "Zmień podporę prawą"}
            Case 2
                Return {"Геометрия балки", "Число пролетов", "Пролеты [мм]:", "Измени левую опору", "Измени правую опору"}
            Case 3
                Return {"Gerenda geometria", "Támaszközök száma", "Támaszközök [mm]:", "Bal támasz módosítása", "Jobb támasz módosítása"}
            Case 4
                Return {"Geometrie nosníku", "Počet polí", "Rozpětí [mm]:", "Změň levou podporu", "Změň pravou podporu"}
            Case Else
                Return {"Beam geometry", "Number of spans", "Spans [mm]:", "Change left support", "Change right support"}
        End Select
    End Function
    ''' <summary>
    ''' Labels of the joint dialogs in the language Jezyk: support, fastener, its design resistance,
    ''' sketch, two-sided, one-sided, Next, Back, and the message for a missing resistance.
    ''' </summary>
    Public Function Teksty_styku() As String()
        ' As in Teksty_geom, Jezyk 1 and unlisted values get the English texts.
        Select Case Jezyk
            Case 0
                Return {"Podpora", "Łącznik", "Nośność obliczeniowa łącznika na ścinanie [kN]", "Szkic", "dwustronny", "jednostronny", "Dalej", "Wróć", "Podaj nośność łącznika!"}
            Case 2
                Return {"Опора", "Крепёж", "Расчётная несущая способность крепежа на срез [кН]", "Эскиз", "двусторонний", "односторонний", "Далее", "Назад", "Введи несущую способность крепежа!"}
            Case 3
                Return {"Támasz", "Kötőelem", "Egy kötőelem nyírási tervezési ellenállása [kN]", "Vázlat", "kétoldali", "egyoldali", "Tovább", "Vissza", "Add meg a kötőelem ellenállását!"}
            Case 4
                Return {"Podpora", "Spojovací prvek", "Návrhová únosnost jednoho spoje ve střihu [kN]", "Náčrt", "oboustranný", "jednostranný", "Dále", "Zpět", "Zadej únosnost spoje!"}
            Case Else
                Return {"Support", "Fastener", "Design shear resistance of one fastener [kN]", "Sketch", "two-sided", "one-sided", "Next", "Back", "Type the resistance of the fastener!"}
        End Select
    End Function
    ''' <summary>
    ''' Restores the span count, the eight lengths and the nine support types from Geo.cfg, which
    ''' Zapisz_GeoD and Zapisz_GeoP write; the other columns are skipped.
    ''' </summary>
    Public Sub Czytaj_Geo()
        Dim Smiec As String = "", Liczba As Single
        FileOpen(1, Application.StartupPath & "\Configs\Geo.cfg", OpenMode.Input)
        ' Input reads comma-delimited fields; the first record is the span count followed by a
        ' text field that is discarded.
        Input(1, Ile_L) : Input(1, Smiec)
        ' All eight span records are read whatever Ile_L holds; each gives L(k), then two numbers
        ' and a text that are thrown away.
        For k As Integer = 1 To 8
            Input(1, L(k)) : Input(1, Liczba) : Input(1, Liczba) : Input(1, Smiec)
        Next
        For k As Integer = 1 To 9
            Input(1, TypPodp(k)) : Input(1, Smiec)
        Next
        FileClose(1)
    End Sub

End Module
