' Builds a lap-joint results page and passes it to the external tool W98_prt.exe with different
' mode values, then shows the picture the tool produces. ZapisZak_dlaW98 first writes the laid-out
' page through kan. Each handler then rewrites W_KK.txt with a mode line and the paths of BP.wyd
' (and, for the buttons, BP1.wyd). It runs the tool hidden, waiting up to 10 seconds. Load and the
' two print buttons then load the metafile the tool wrote into PictureBox1, $a2.emf on load and
' $a1.emf after a button, reading it through the shared fs field.
Imports System.IO
Public Class MILAVAN_Wyniki_Zak
    ''' <summary>
    ''' Holds a metafile stream only while PictureBox1.Image is built from it; each reader opens and
    ''' closes it within the same handler.
    ''' </summary>
    Dim fs As System.IO.FileStream

    Private Sub MILAVAN_Wyniki_Zak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Jezyk picks the caption language from 0 to 4; any other value leaves the designer
        ' caption in place.
        Select Case Jezyk
            Case 0 : Me.Text = "Wyniki - Połączenie zakładkowe"
            Case 1 : Me.Text = "Results - Lap joint"
            Case 2 : Me.Text = "Результаты - Нахлёстка"
            Case 3 : Me.Text = "Eredmény - toldás"
            Case 4 : Me.Text = "Výsledky - Překrytí"
        End Select
        ' The results page has to be written before the tool runs, so this call comes ahead of the
        ' first Shell.
        ZapisZak_dlaW98()
        ' File number 1 must not already be open elsewhere; Output mode truncates W_KK.txt, so
        ' each run sees only its own mode line and paths.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-20,0.85,0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        FileClose(1)
        ' With Wait set, Shell returns 0 only if the tool exits within 10 seconds; otherwise it
        ' returns the process ID. The picture, removed before the run, is read only after a run
        ' that ended in time and wrote it anew.
        File.Delete(Application.StartupPath + "\$a2.emf")
        Dim ret As Integer = Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000)
        If ret = 0 And File.Exists(Application.StartupPath + "\$a2.emf") Then
            fs = New System.IO.FileStream(Application.StartupPath + "\$a2.emf", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            PictureBox1.Image = Image.FromStream(fs)
            fs.Close()
        End If

        ' A second run with mode 3 follows whether or not the first one ended in time or produced
        ' a picture, and nothing is read back after it.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "3,0.85,0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        FileClose(1)
        Dim ret1 As Integer = Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000)
    End Sub

    Private Sub tbEMF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEMF.Click
        ' Same request layout as tbPrint and tbPrintW, with BP.wyd then BP1.wyd, but no picture is
        ' loaded afterwards.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "2, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        PrintLine(1, Application.StartupPath + "\BP1.wyd")
        FileClose(1)
        Dim ret As Integer = Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000)
    End Sub

    Private Sub tbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrint.Click
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        PrintLine(1, "-1, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        PrintLine(1, Application.StartupPath + "\BP1.wyd")
        FileClose(1)
        ' Removing the old $a1.emf first means a file left by an earlier run is never shown when
        ' this run fails or times out.
        File.Delete(Application.StartupPath + "\$a1.emf")
        Dim ret As Integer = Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000)
        If ret = 0 And File.Exists(Application.StartupPath + "\$a1.emf") Then
            fs = New System.IO.FileStream(Application.StartupPath + "\$a1.emf", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            PictureBox1.Image = Image.FromStream(fs)
            fs.Close()
        End If
    End Sub

    Private Sub tbPrintW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrintW.Click
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        ' Differs from tbPrint only in the mode value, 1 instead of -1.
        PrintLine(1, "1, 0.85, 0.4, 0.9")
        PrintLine(1, Application.StartupPath + "\BP.wyd")
        PrintLine(1, Application.StartupPath + "\BP1.wyd")
        FileClose(1)
        File.Delete(Application.StartupPath + "\$a1.emf")
        Dim ret As Integer = Shell("""" & Application.StartupPath + "\W98_prt.exe"" " & " """ & Application.StartupPath + "\W_KK.txt""", AppWinStyle.Hide, True, 10000)
        If ret = 0 And File.Exists(Application.StartupPath + "\$a1.emf") Then
            fs = New System.IO.FileStream(Application.StartupPath + "\$a1.emf", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            PictureBox1.Image = Image.FromStream(fs)
            fs.Close()
        End If
    End Sub

    Private Sub tbWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbWroc.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes the page as pairs of lines: a comma-separated record whose third field is the
    ''' vertical position Akty, followed by the text or bitmap path it places. Glowka must leave kan
    ''' open for writing, and kan is closed here after Nozka.
    ''' </summary>
    Private Sub ZapisZak_dlaW98()
        Glowka()
        Akty = 26.8
        If Jezyk = 2 Then kan.WriteLine("8,1")
        ' Caption row at 26.8; the next row starts 3.0 lower, at 29.8, where both pictures sit
        ' side by side.
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,2.7,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(39) + "  " + Format(Nr_podp_Uc, ""))
        Akty = Akty + 3.0
        kan.WriteLine("5,3.," + NaszFor(Akty, "##0.0") + ",92.6,11.1") 'połączenie
        ' Cases 1 and 3 use Zak1.bmp, and 2 and 4 use Zak2.bmp; for any other PrzypadZakl no path
        ' line follows the record.
        Select Case PrzypadZakl
            Case 1, 3 : kan.WriteLine(Application.StartupPath + "\Styki\Zak1.bmp")
            Case 2, 4 : kan.WriteLine(Application.StartupPath + "\Styki\Zak2.bmp")
        End Select

        kan.WriteLine("5,105.5," + NaszFor(Akty, "##0.0") + ",65.3,35.5") 'przekrój
        kan.WriteLine(Application.StartupPath + "\Styki\Zakl1.bmp")
        ' Skips the 11.1 height of the joint picture plus a 2.5 gap: 29.8 + 13.6 = 43.4 for the
        ' thickness row.
        Akty = Akty + 11.1 + 2.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' Values 1–2 print the number tOK(ilekka), 3–8 print the text IdentGr; any other value
        ' writes no text line after the record.
        Select Case PrzypadZakl
            Case 1, 2 : kan.WriteLine(Ident + "   t = " + Format(tOK(ilekka), "##0.00") + " mm")
            Case 3 To 8 : kan.WriteLine(Ident + "   t = " + IdentGr + " mm")
        End Select
        ' The empty second field and unchanged Akty put the length on the same row as the
        ' thickness.
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine("   L = " + Format(LKK, "") + " mm")
        ' Each later row sits 4.5 lower: 47.9, 52.4, 56.9 and so on.
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(32) + "  " + NazwaWkr)
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(33) + "  " + Format(Nos_lacz, "#0.00") + " kN")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(34) + "  " + Format(A_ram, "###0") + " mm")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(40) + "  " + Format(Zlok, "###0") + " mm")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(57) + "  A:")
        ' These two records keep Akty, so the A and B values continue the row opened by
        ' Msgtxt(57).
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format(Nuc(1), "###0.00") + " B:")
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format(Nuc(2), "###0.00") + " kN/m")
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(41) + " A:  " + Format(Ile_wkr, "###0"))
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(41) + " B:  " + Format(Ile_wkr2, "###0"))
        Akty = Akty + 4.5
        kan.WriteLine("3,3.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' The total counts Ile_wkr twice plus Ile_wkr2: with 6 and 4 it prints 16.
        kan.WriteLine(Msgtxt(36) + "  " + Format(2 * Ile_wkr + Ile_wkr2, "###0") + "  " + Msgtxt(37))
        Akty = Akty + 4.5
        Nozka()
        kan.Close() 'kŁądźmy kropkę nad i'
    End Sub
End Class
