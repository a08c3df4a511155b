''' <summary>
''' Startup form that loads shared settings from a configuration file into MILAVAN_Moddule, shows
''' its captions in one of five languages and lets the user choose the sheet type (Perfo) and the
''' arrangement (Zadan) before going on to an input dialog. Load runs Czytaj_cfg first, then fills
''' the month table M_ce, and only then calls Adapta, because Adapta builds the window title from
''' M_ce using the loaded Jezyk. The language buttons change Jezyk and rerun Adapta, a click on the
''' logo cycles JezykL, and the radio button handlers write each choice straight back to the module.
''' btnDalej reads Perfo and Zadan to decide which dialog to open.
''' </summary>
Public Class MILAVAN_Wita
    ''' <summary>
    ''' Month names: row 1 to 12 is the month number, so row 0 stays empty, and column 0 to 4 is the
    ''' language index Jezyk, in the same order as the captions in Adapta.
    ''' </summary>
    Dim M_ce(12, 4) As String

    Private Sub MILAVAN_Wita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The settings must be loaded first, because the logo choice, Adapta and the radio button
        ' setup below all read Jezyk, JezykL, Perfo and Zadan from the module.
        Call Czytaj_cfg()

        M_ce(1, 0) = "Styczeń"       'miesiące
        M_ce(1, 1) = "January"
        M_ce(1, 2) = "Январь"
        M_ce(1, 3) = "január"
        M_ce(1, 4) = "Leden"

        M_ce(2, 0) = "Luty"
        M_ce(2, 1) = "February"
        M_ce(2, 2) = "Феврал"
        M_ce(2, 3) = "február"
        M_ce(2, 4) = "Únor"

        M_ce(3, 0) = "Marzec"
        M_ce(3, 1) = "March"
        M_ce(3, 2) = "Март"
        M_ce(3, 3) = "március"
        M_ce(3, 4) = "Březen"

        M_ce(4, 0) = "Kwiecień"
        M_ce(4, 1) = "April"
        M_ce(4, 2) = "Апрель"
        M_ce(4, 3) = "áprlis"
        M_ce(4, 4) = "Duben"

        M_ce(5, 0) = "Maj"
        M_ce(5, 1) = "May"
        M_ce(5, 2) = "Май"
        M_ce(5, 3) = "május"
        M_ce(5, 4) = "Květen"

        M_ce(6, 0) = "Czerwiec"
        M_ce(6, 1) = "June"
        M_ce(6, 2) = "Июнь"
        M_ce(6, 3) = "június"
        M_ce(6, 4) = "Červen"

        M_ce(7, 0) = "Lipiec"
        M_ce(7, 1) = "July"
        M_ce(7, 2) = "Июль"
        M_ce(7, 3) = "július"
        M_ce(7, 4) = "Červenec"

        M_ce(8, 0) = "Sierpień"
        M_ce(8, 1) = "August"
        M_ce(8, 2) = "Август"
        M_ce(8, 3) = "augusztus"
        M_ce(8, 4) = "Srpen"

        M_ce(9, 0) = "Wrzesień"
        M_ce(9, 1) = "September"
        M_ce(9, 2) = "Сентябрь"
        M_ce(9, 3) = "szeptember"
        M_ce(9, 4) = "Září"

        M_ce(10, 0) = "Październik"
        M_ce(10, 1) = "October"
        M_ce(10, 2) = "Октябрь"
        M_ce(10, 3) = "október"
        M_ce(10, 4) = "Řírjen"

        M_ce(11, 0) = "Listopad"
        M_ce(11, 1) = "November"
        M_ce(11, 2) = "Ноябрь"
        M_ce(11, 3) = "november"
        M_ce(11, 4) = "Listopad"

        M_ce(12, 0) = "Grudzień"
        M_ce(12, 1) = "December"
        M_ce(12, 2) = "Декабрь"
        M_ce(12, 3) = "december"
        M_ce(12, 4) = "Prosinec"

        ' JezykL 0 and 1 share the first logo, and 2 to 4 map one index lower, as in
        ' pctLogo_Click.
        Select Case MILAVAN_Moddule.JezykL
            Case 0, 1
                Me.pctLogo.Image = imlLogo.Images(0)
            Case 2
                Me.pctLogo.Image = imlLogo.Images(1)
            Case 3
                Me.pctLogo.Image = imlLogo.Images(2)
            Case 4
                Me.pctLogo.Image = imlLogo.Images(3)
        End Select
        ' Adapta runs only after every row of M_ce is filled, because the window title it builds
        ' takes the month name from M_ce.
        Call Adapta()
        ' Checking a radio button here raises its CheckedChanged handler, which writes Perfo or
        ' Zadan back to the module, so this block and those handlers must stay consistent.
        Select Case MILAVAN_Moddule.Perfo
            Case 0
                rbt1.Checked = True
                GroupBox2.Enabled = True
            Case 1
                rbt2.Checked = True
                GroupBox2.Enabled = True     'ustal Perfo - nie wyłączaj
            Case 2
                ' Double sheets force the non-typical arrangement and lock the arrangement group,
                ' in the same way as rbt2a_CheckedChanged.
                rbt2a.Checked = True
                rbt4.Checked = True
                GroupBox2.Enabled = False     'podwójne

        End Select
        ' For Perfo 2 the rbt4 check above has already set Zadan to 1, so this block selects rbt4
        ' again.
        Select Case MILAVAN_Moddule.Zadan
            Case 0
                rbt3.Checked = True
            Case 1
                rbt4.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Reads the settings file strictly in sequence, so the order of these Input calls must match
    ''' the line order of MILAVAN.cfg; each Smiec read consumes a field that is skipped. A missing
    ''' file or a short one throws here, and Load does not catch it.
    ''' </summary>
    Sub Czytaj_cfg()

        Dim Smiec As String = ""

        ' The file number is fixed at 1, and the path is built from the executable's folder, so
        ' the Configs folder must sit next to the program.
        FileOpen(1, Application.StartupPath & "\Configs\MILAVAN.cfg", OpenMode.Input)
        Try
            ' Jezyk selects the caption language and JezykL selects the logo; the two are read and
            ' changed independently.
            Input(1, MILAVAN_Moddule.Jezyk)      '0-pl,1-gb,2-ru hun cz
            Input(1, MILAVAN_Moddule.JezykL)     '0-pl,1-gb,2-ru hun cz
            Input(1, Smiec)                   'translator
            Input(1, MILAVAN_Moddule.Ile_blachzw)
            Input(1, MILAVAN_Moddule.Ile_blachzakl)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Perfo)   'zmienne odziedziczone
            Input(1, MILAVAN_Moddule.Zadan)   'zmienne odziedziczone
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Kod_przes)
            Input(1, MILAVAN_Moddule.Liczba_przes)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.LKK)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.b)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Obc_ob)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Obc_ch)
            Input(1, Smiec)         'ugie
            Input(1, MILAVAN_Moddule.Ugie)
            Input(1, Smiec)
            ' The flag is read as an unsigned number, and only the value 1 makes Pozytyw True; 0,
            ' 2 or any other number gives False.
            Dim x As UInt32
            Input(1, x)
            Input(1, Smiec)
            If x = 1 Then
                MILAVAN_Moddule.Pozytyw = True
            Else
                MILAVAN_Moddule.Pozytyw = False
            End If
            Input(1, MILAVAN_Moddule.Nagl4)
            Input(1, MILAVAN_Moddule.Nagl6)
            Input(1, MILAVAN_Moddule.Fireyes)
            Input(1, MILAVAN_Moddule.Firelim)
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Wybr_bla_nr)
            Input(1, MILAVAN_Moddule.Wybr_t_nr)
            Input(1, Smiec)
            ' Only elements 1 to 4 of StalW come from the file, and element 0 is left as it was.
            Input(1, MILAVAN_Moddule.StalW(1))
            Input(1, MILAVAN_Moddule.StalW(2))
            Input(1, MILAVAN_Moddule.StalW(3))
            Input(1, MILAVAN_Moddule.StalW(4))
            Input(1, Smiec)
            Input(1, MILAVAN_Moddule.Uw_cwl)
            Input(1, MILAVAN_Moddule.GammaCwla)
            Input(1, Smiec)
        Finally
            ' A short or unreadable file still leaves file number 1 closed.
            FileClose(1)
        End Try

    End Sub
    ''' <summary>
    ''' Applies the captions for the current Jezyk; a Jezyk outside 0 to 4 matches no case and
    ''' leaves the captions unchanged, yet the title and the button images below still use Jezyk as
    ''' an index.
    ''' </summary>
    Sub Adapta()
        Select Case MILAVAN_Moddule.Jezyk
            Case 0
                Me.lblTytul1.Text = "PROGRAM DOBORU"
                lblTytul2.Text = "BLACH"
                lblTytul3.Text = "TRAPEZOWYCH"
                GroupBox1.Text = "Blachy:"
                GroupBox2.Text = "Układy:"
                rbt1.Text = "Pełne"
                rbt2.Text = "Perforowane"
                rbt2a.Text = "Podwójne"
                rbt3.Text = "Typowy"
                rbt4.Text = "Nietypowy"
                ' UwagaS is stored in the shared module rather than on a control, so it follows
                ' the language chosen here.
                MILAVAN_Moddule.UwagaS = "UWAGA"
            Case 1
                lblTytul1.Text = "RESISTANCE CALCULATIONS"
                lblTytul2.Text = "OF TRAPEZOIDAL"
                lblTytul3.Text = "SHEETS"
                GroupBox1.Text = "Sheets:"
                GroupBox2.Text = "Arranngement:"
                rbt1.Text = "Plaine"
                rbt2.Text = "Perforated"
                rbt2a.Text = "Doubled"
                rbt3.Text = "Typical"
                rbt4.Text = "Particular"
                MILAVAN_Moddule.UwagaS = "ATTENTION"
            Case 2
                lblTytul1.Text = "ПРОГРАМMА ДЛЯ"
                lblTytul2.Text = "ПОДБОРА"
                lblTytul3.Text = "ПРОФНАСТЛОВ"
                GroupBox1.Text = "Листы:"
                GroupBox2.Text = "Система:"
                rbt1.Text = "Полные"
                rbt2.Text = "Перфорирован."
                rbt2a.Text = "Двойые"
                rbt3.Text = "Типовая"
                rbt4.Text = "Особая"
                MILAVAN_Moddule.UwagaS = "ВНИМАНИЕ"
            Case 3
                lblTytul1.Text = "PROGRAM A"
                lblTytul2.Text = "TRAPÉZELEMEZEK"
                lblTytul3.Text = "SZÁNITÁSÁNOZ"
                GroupBox1.Text = "Lemez:"
                GroupBox2.Text = "Rendszer:"
                rbt1.Text = "Teli"
                rbt2.Text = "Perforait"
                rbt2a.Text = "Doubled"
                rbt3.Text = "Tipikus"
                rbt4.Text = "Egyedi"
                MILAVAN_Moddule.UwagaS = "VIDGYÁZ"
            Case 4
                lblTytul1.Text = "PROGRAM PRO"
                lblTytul2.Text = "VÝPOČET UNOSNOSTÍ"
                lblTytul3.Text = "TRAPÉZOVÝCH PLECHŮ"
                GroupBox1.Text = "Plech:"
                GroupBox2.Text = "Zadání:"
                rbt1.Text = "Plný prářez"
                rbt2.Text = "Perforovaný"
                rbt2a.Text = "Doubled"
                rbt3.Text = "Typové"
                rbt4.Text = "Netypové"
                MILAVAN_Moddule.UwagaS = "POZOR"
        End Select
        ' The month comes from M_ce at row Nr_m_ca and column Jezyk; for example, Nr_m_ca 3 with
        ' Jezyk 1 gives "March", and Jezyk 4 gives "Březen".
        Me.Text = "JALLEVIO       " & MILAVAN_Moddule.wer & "        " & M_ce(MILAVAN_Moddule.Nr_m_ca, MILAVAN_Moddule.Jezyk) & "  2021"
        ' imlPrzyciski holds the continue images at indexes 0 to 4 and the exit images at 5 to 9,
        ' one for each language; for example, Jezyk 2 uses images 2 and 7.
        btnDalej.Image = imlPrzyciski.Images(MILAVAN_Moddule.Jezyk)
        btnExit.Image = imlPrzyciski.Images(MILAVAN_Moddule.Jezyk + 5)
    End Sub

    Private Sub pctLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctLogo.Click
        ' Cycles JezykL through 0, 2, 3, 4 and back to 0: from 0 the increment gives 1, which is
        ' bumped to 2, and from 4 it gives 5, which wraps to 0.
        MILAVAN_Moddule.JezykL = MILAVAN_Moddule.JezykL + 1
        If MILAVAN_Moddule.JezykL = 1 Then MILAVAN_Moddule.JezykL = 2
        If MILAVAN_Moddule.JezykL = 5 Then MILAVAN_Moddule.JezykL = 0
        ' Max keeps JezykL 0 on image 0 and maps 2 to 4 onto images 1 to 3, the same mapping Load
        ' uses.
        Me.pctLogo.Image = imlLogo.Images(Math.Max(0, MILAVAN_Moddule.JezykL - 1))

    End Sub

    ''' <summary>
    ''' Each of the five language buttons only sets Jezyk and reapplies the captions; the logo and
    ''' JezykL do not change.
    ''' </summary>
    Private Sub btnPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPL.Click
        MILAVAN_Moddule.Jezyk = 0
        Adapta()
    End Sub

    Private Sub btnGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGB.Click
        MILAVAN_Moddule.Jezyk = 1
        Adapta()
    End Sub

    Private Sub btnRU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRU.Click
        MILAVAN_Moddule.Jezyk = 2
        Adapta()
    End Sub

    Private Sub btnHU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHU.Click
        MILAVAN_Moddule.Jezyk = 3
        Adapta()
    End Sub

    Private Sub btnCZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCZ.Click
        MILAVAN_Moddule.Jezyk = 4
        Adapta()
    End Sub

    ''' <summary>
    ''' FileClose with no arguments closes every file opened through FileOpen, and End then stops
    ''' the application at once without raising the normal form closing events.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Kontynuacja is set to True before a dialog opens; if it is False once that dialog returns,
    ''' this form closes.
    ''' </summary>
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        MILAVAN_Moddule.Kontynuacja = True
        Select Case MILAVAN_Moddule.Perfo
            Case 0
                Select Case MILAVAN_Moddule.Zadan
                    Case 0
                        ' Only the typical arrangement resets the six WspolCwla factors to these
                        ' fixed values before MILAVAN_Dane opens; the non-typical path opens
                        ' MILAVAN2_DanebcD and leaves the factors as they are.
                        MILAVAN_Moddule.WspolCwla(0) = 1.0
                        MILAVAN_Moddule.WspolCwla(1) = 1.0
                        MILAVAN_Moddule.WspolCwla(2) = 1.0
                        MILAVAN_Moddule.WspolCwla(3) = 1.1
                        MILAVAN_Moddule.WspolCwla(4) = 1.13
                        MILAVAN_Moddule.WspolCwla(5) = 1.0
                        Call MILAVAN_Dane.ShowDialog()
                    Case 1
                        MILAVAN2_DanebcD.ShowDialog()
                End Select
            Case 1
                Select Case MILAVAN_Moddule.Zadan
                    Case 0
                        MILAVAN_Moddule.WspolCwla(0) = 1.0
                        MILAVAN_Moddule.WspolCwla(1) = 1.0
                        MILAVAN_Moddule.WspolCwla(2) = 1.0
                        MILAVAN_Moddule.WspolCwla(3) = 1.1
                        MILAVAN_Moddule.WspolCwla(4) = 1.13
                        MILAVAN_Moddule.WspolCwla(5) = 1.0
                        MILAVAN_Dane.ShowDialog()
                    Case 1
                        MILAVAN2_DanebcD.ShowDialog()
                End Select
            Case 2        'podwójne
                ' Double sheets always take the non-typical path, so Zadan is forced to 1 here as
                ' well, whatever the arrangement buttons last held.
                MILAVAN_Moddule.Zadan = 1
                MILAVAN2_DanebcD.ShowDialog()
        End Select
        If MILAVAN_Moddule.Kontynuacja = False Then Me.Close()
    End Sub

    ''' <summary>
    ''' Full sheets allow either arrangement, so the arrangement group is enabled again after a
    ''' double selection had locked it.
    ''' </summary>
    Private Sub rbt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt1.CheckedChanged
        MILAVAN_Moddule.Perfo = 0
        GroupBox2.Enabled = True

    End Sub

    Private Sub rbt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt2.CheckedChanged
        MILAVAN_Moddule.Perfo = 1
        GroupBox2.Enabled = True

    End Sub

    ''' <summary>
    ''' Selecting double sheets forces Zadan to 1 and checks rbt4, whose own handler also sets Zadan
    ''' to 1, then locks the group so the arrangement cannot be changed.
    ''' </summary>
    Private Sub rbt2a_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt2a.CheckedChanged
        MILAVAN_Moddule.Perfo = 2
        MILAVAN_Moddule.Zadan = 1
        rbt4.Checked = True
        GroupBox2.Enabled = False

    End Sub

    ''' <summary>
    ''' Zadan 0 is the typical arrangement, and btnDalej sends it to MILAVAN_Dane with the preset
    ''' factors.
    ''' </summary>
    Private Sub rbt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt3.CheckedChanged
        MILAVAN_Moddule.Zadan = 0
    End Sub

    ''' <summary>
    ''' Zadan 1 is the non-typical arrangement, and btnDalej sends it to MILAVAN2_DanebcD.
    ''' </summary>
    Private Sub rbt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt4.CheckedChanged
        MILAVAN_Moddule.Zadan = 1
    End Sub
End Class
