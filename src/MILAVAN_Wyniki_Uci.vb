' Builds a results sheet for a continuity joint and passes it to the external W98_prt.exe helper.
' On load, ZapisUci_dlaW98 first writes the sheet's records through kan. The form then rewrites
' the control file W_KK.txt and runs the helper hidden, waiting for it each time. The first run is
' followed by loading $a2.emf into PictureBox1. The toolbar buttons repeat the same write-and-run
' steps with other leading codes and a second data path, BP1.wyd. All handlers share file number 1
' and the one control file, so each call replaces what the previous one wrote.
Imports System.Math
Imports System.IO
Imports System.Drawing

Public Class MILAVAN_Wyniki_Uci
    ''' <summary>
    ''' Holds the stream for $a2.emf only during Load, where it is opened and closed within the same
    ''' branch.
    ''' </summary>
    Dim fs As FileStream

    Private Sub MILAVAN_Wyniki_Uci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The records are written and kan is closed here, before either helper run below.
        ZapisUci_dlaW98()

        'tekst formularza
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        ' The control file holds a line of four comma-separated numbers, then one path per line;
        ' OpenMode.Output truncates it, so only this run's lines remain.
        Print(1, "-20,0.85,0.4, 0.9" & vbCrLf)
        Print(1, Application.StartupPath & "\BP.wyd" & vbCrLf)
        FileClose(1)
        ' A Jezyk outside 0 to 4 leaves the designer title "MILAVAN".
        Select Case Jezyk

            Case 0 ' polish
                Text = "Wyniki - uciąglenie"
            Case 1 ' english
                Text = "Results - continuity joint"
            Case 2 ' russ
                Text = "Результаты - Жесткое сопряжение"
            Case 3 ' hung
                Text = "Eredmenyek - Folyamatos csatlakozás"


            Case 4 ' szl
                Text = "Výsledky - Pevné spojení"


        End Select

        ' Waits at most 10000 ms for the helper, and gives 0 only when it has ended by then; the
        ' picture, removed before the run, is opened only then and only if the helper wrote it.
        File.Delete(Application.StartupPath & "\$a2.emf")
        Dim wynik1 As Integer = Shell("""" & Application.StartupPath & "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", AppWinStyle.Hide, True, 10000)


        'obraz Emf od razu
        If wynik1 = 0 And File.Exists(Application.StartupPath & "\$a2.emf") Then
            fs = New FileStream(Application.StartupPath & "\$a2.emf", FileMode.Open, FileAccess.Read)
            PictureBox1.Image = Image.FromStream(fs)
            fs.Close()
        End If

        ' A second run with leading code 3 follows the picture load; with the 10000 ms limit on
        ' both runs, Load can keep the form waiting for up to about 20 seconds.
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        Print(1, "3,0.85,0.4, 0.9" & vbCrLf)
        Print(1, Application.StartupPath & "\BP.wyd" & vbCrLf)
        FileClose(1)
        Dim wynik As Integer = Shell("""" & Application.StartupPath & "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", AppWinStyle.Hide, True, 10000)

    End Sub

    ''' <summary>
    ''' Uses the same steps as Load, but with code 2 and with BP1.wyd listed after BP.wyd;
    ''' PictureBox1 is not reloaded afterwards.
    ''' </summary>
    Private Sub tbEMF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEMF.Click

        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        Print(1, "2, 0.85, 0.4, 0.9" & vbCrLf)
        Print(1, Application.StartupPath & "\BP.wyd" & vbCrLf)
        Print(1, Application.StartupPath & "\BP1.wyd" & vbCrLf)
        FileClose(1)
        Dim wynik As Integer = Shell("""" & Application.StartupPath & "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", AppWinStyle.Hide, True, 10000)


    End Sub

    ''' <summary>
    ''' Differs from tbPrintW_Click only in the leading code, -1 instead of 1; both list BP.wyd and
    ''' BP1.wyd.
    ''' </summary>
    Private Sub tbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrint.Click

        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        Print(1, "-1, 0.85, 0.4, 0.9" & vbCrLf)
        Print(1, Application.StartupPath & "\BP.wyd" & vbCrLf)
        Print(1, Application.StartupPath & "\BP1.wyd" & vbCrLf)
        FileClose(1)
        Dim wynik As Integer = Shell("""" & Application.StartupPath & "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", AppWinStyle.Hide, True, 10000)

    End Sub

    Private Sub tbPrintW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrintW.Click
        'drukowanie przez windows
        FileOpen(1, Application.StartupPath & "\W_KK.txt", OpenMode.Output)
        Print(1, "1, 0.85, 0.4, 0.9" & vbCrLf)
        Print(1, Application.StartupPath & "\BP.wyd" & vbCrLf)
        Print(1, Application.StartupPath & "\BP1.wyd" & vbCrLf)
        FileClose(1)
        Dim wynik As Integer = Shell("""" & Application.StartupPath & "\W98_prt.exe""  """ & Application.StartupPath & "\W_KK.txt""", AppWinStyle.Hide, True, 10000)

    End Sub

    Private Sub tbWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbWroc.Click
        Me.Close()


    End Sub
    ''' <summary>
    ''' Writes the sheet as pairs of lines: a numeric record whose third field is the running value
    ''' Akty, then the text or bitmap path it applies to. Glowka runs first and Nozka last, and kan
    ''' is closed after them.
    ''' </summary>
    Sub ZapisUci_dlaW98()

        '**************************************************************************************
        Glowka()
        Akty = 26.8

        ' For Jezyk 2 only, an extra "8,1" record goes out before the title.
        If Jezyk = 2 Then
            kan.WriteLine("8,1")
        End If
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,2.7,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(31) + "  " + Format(Nr_podp_Uc, "")) 'podpunkt uciagien
        ' Akty steps from 26.8 to 29.8 for both pictures, then by 11.1 + 2.5 to 43.4 for the
        ' thickness row. After that it rises 4.5 per row: 47.9, 52.4, 56.9, 61.4, 65.9, 70.4,
        ' 74.9, and 79.4 when Nozka is called.
        Akty = Akty + 3
        kan.WriteLine("5,3.," + NaszFor(Akty, "##0.0") + ",92.6,11.1")
        ' PrzypadUciag 1 or 3 picks Uci1.bmp, and 2 or 4 picks Uci2.bmp; any other value leaves
        ' the first picture record with no path line after it.
        Select Case PrzypadUciag

            Case 1, 3 'uciaglenie dwustronne
                kan.WriteLine(Application.StartupPath + "\Styki\Uci1.bmp")
            Case 2, 4 'uciaglenie jednstronne
                kan.WriteLine(Application.StartupPath + "\Styki\Uci2.bmp")

        End Select
        kan.WriteLine("5,105.5," + NaszFor(Akty, "##0.0") + ",65.3,35.5")
        kan.WriteLine(Application.StartupPath + "\Styki\Ucgl0.bmp")


        'grubosci
        Akty = Akty + 11.1 + 2.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' Cases 1 and 2 print the thickness from tOK(ilekka), and 3 to 8 print the text IdentGr;
        ' outside 1 to 8, nothing follows this record.
        Select Case PrzypadUciag

            Case 1, 2
                kan.WriteLine(Ident + "   t = " + Format(tOK(ilekka), "##0.00") + " mm")

            Case 3 To 8
                kan.WriteLine(Ident + "   t = " + IdentGr + " mm")

        End Select

        ' A record with an empty second field keeps the same Akty, so L is written at the same
        ' value as the thickness.
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine("   L = " + Format(LKK, "") + " mm")

        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(32) + "  " + NazwaWkr)
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(33) + "  " + Format(Nos_lacz, "#0.00") + " kN")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine("Z = " + Format(Zlok, "") + " mm")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        'mecz dla skrajniaka i mimosrodu
        kan.WriteLine(Msgtxt(34) + "  " + Format(A_ram, "###0") + " mm")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(38) + "  M")
        ' IndexL sits between the "M" or "V" text and its " = value" record, all at one Akty, so
        ' moment and force share a row.
        IndexL(" Ed")
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format(Muc, "###0.00") + " kNm/m,   V")
        IndexL(" Ed")
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format(Quc, "###0.00") + " kN/m")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(35) + Format(Ile_wkr, "###0"))
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' The second count is twice Ile_wkr, so 3 gives 6.
        kan.WriteLine(Msgtxt(36) + "  " + Format(Ile_wkr * 2, "###0") + "  " + Msgtxt(37))

        Akty = Akty + 4.5
        Nozka()
        kan.Close()


    End Sub

End Class
