''' <summary>
''' Lets the user pick a doubled sheet (a sheet type, a bottom thickness and a top thickness) from
''' the .dan files in the Podwoj folder under the startup directory. On load, the first set steel
''' flag picks the file number range Idol..Igor, and each file's first field is listed as a sheet
''' type. Pokaz_tD then reads the chosen type's thickness table and its p or n companion file into
''' the shared arrays tt, gk and Jk. Dalej copies the choices into shared variables and opens
''' MILAVAN_GeomD modally.
''' </summary>
Public Class MILAVAN_WybblachyD

    ''' <summary>
    ''' Idol and Igor are the first and last BPnn file numbers listed for the current StalWyb.
    ''' </summary>
    Dim Idol, Igor, Nr_t_dol, Nr_t_gor As Integer

    Sub Pokaz_tD()
        Dim i As UInteger
        Dim Linia As String
        Dim NazwaPliku, Katalog As String
        cmbGrubosci.Items.Clear()

        Katalog = Application.StartupPath & "\Podwoj\"
        ' Wybr_bla_nr is 1-based within the range, so Idol = 27 and Wybr_bla_nr = 3 opens
        ' BP29.dan.
        NazwaPliku = "BP" & Format(Idol + Wybr_bla_nr - 1, "00") & ".dan"  'typ blachy
        FileOpen(1, Katalog & NazwaPliku, OpenMode.Input)
        Linia = LineInput(1)            'tytul bl. srodk.
        ' Ile_t, the thickness count, is the second field, and the four lines after it are skipped
        ' before the table.
        Input(1, Ile_t)                 'ilosc gr.
        Linia = LineInput(1)            'ilosc profili 
        Linia = LineInput(1)
        Linia = LineInput(1)
        Linia = LineInput(1)

        ' Each row gives a sheet thickness into tt and a core thickness into gk, indexed from 1.
        For i = 1 To Ile_t
            Input(1, tt(i))             'grubosci blach
            Input(1, gk(i))            'grubosci rdzeni

            cmbGrubosci.Items.Add(Format(tt(i), "#0.00"))
        Next
        FileClose(1)
        ' Keep the remembered thickness index within 1..Ile_t, since another type may list fewer
        ' thicknesses.
        If Wybr_t_nr < 1 Then Wybr_t_nr = 1
        If Wybr_t_nr > Ile_t Then Wybr_t_nr = Ile_t
        cmbGrubosci.Text = cmbGrubosci.Items(Wybr_t_nr - 1)
     
        ' The companion file holds one Jk value per thickness in the same order, as a p or n
        ' variant chosen by Pozytyw, e.g. BP29p.dan.
        If Pozytyw Then
            NazwaPliku = "BP" & Format(Idol + Wybr_bla_nr - 1, "00") & "p.dan"
        Else
            NazwaPliku = "BP" & Format(Idol + Wybr_bla_nr - 1, "00") & "n.dan"
        End If
        Nr_plikuS = (Format(Idol + Wybr_bla_nr - 1, "00"))
        Nr_plikuV = Nr_plikuS

        FileOpen(1, Katalog & NazwaPliku, OpenMode.Input)


        For i = 1 To Ile_t
            Input(1, Jk(i))
        Next i
        FileClose(1)


        '//////////////////// tylko podwoj..

        cmbGrubosc2.Items.Clear()

        ' The top thickness is offered only up to the bottom one, and Podwoj is clamped likewise:
        ' Wybr_t_nr = 5 and Podwoj = 7 gives Podwoj = 5.
        For i = 1 To Wybr_t_nr
            cmbGrubosc2.Items.Add(Format(tt(i), "#0.00"))
        Next i

        If Podwoj < 1 Then Podwoj = 1
        If Podwoj > Wybr_t_nr Then Podwoj = Wybr_t_nr
        cmbGrubosc2.Text = cmbGrubosc2.Items(Podwoj - 1)


    End Sub

    Private Sub MILAVAN_WybblachyD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case (Jezyk)
            Case 0
                Me.Text = "MILAVAN - Wybór blachy podwójnej"

                Label1.Text = "Wskaż typ blachy i grubość blachy dolnej"
                Label2.Text = "Wybierz grubość blachy górnej"

            Case 1
                Me.Text = "MILAVAN - Doubled profil selection"

                Label1.Text = "Pick sheet type and bottom sheet thickness"
                Label2.Text = "Choose top sheet thickness"

            Case 2
                Me.Text = "MILAVAN - Выбор двойного листа"

                Label1.Text = "Выбери тип и толщину нижного листа"
                Label2.Text = "Выбери толщину верхнего листа"

            Case 3
                Me.Text = "MILAVAN - Podwojny lemez választás"

                Label1.Text = "Pick sheet type and bottom sheet thickness"
                Label2.Text = "Choose top sheet thickness"

            Case 4
                Me.Text = "MILAVAN - Vybor podwójnego plechu"

                Label1.Text = "Pick sheet type and bottom sheet thickness"
                Label2.Text = "Choose top sheet thickness"

              Case Else

        End Select
        btnDalej.Image = imlPrzyciski.Images(Jezyk)

        Dim i As UInteger

        ' StalWyb becomes the first of StalW(1..4) equal to 1; if none is, it keeps its value.
        For i = 1 To 4
            If StalW(i) = 1 Then
                StalWyb = i
                Exit For
            End If
        Next

        ' Only 3 and 4 set a range; otherwise Idol and Igor keep their previous values.
        Select Case (StalWyb)
            Case 3
                'R-35
                Idol = 27
                Igor = 38
                cmbBlachy.ForeColor = Color.Green
            Case 4
                'R-45
                Idol = 39
                Igor = 48
                cmbBlachy.ForeColor = Color.Red

        End Select
        Dim NrPlikGr As String
        Dim NazwaPliku, Katalog As String

        cmbBlachy.Items.Clear()
        Katalog = Application.StartupPath & "\Podwoj\"
        ' Item index k in cmbBlachy corresponds to file number Idol + k.
        For i = Idol To Igor
            NrPlikGr = "BP" & Format(i, "00")
            NazwaPliku = Katalog & NrPlikGr & ".dan"

            FileOpen(1, NazwaPliku, OpenMode.Input)

            Input(1, Ident)                 'tutul bl. srodk.
            cmbBlachy.Items.Add(Ident)


            FileClose(1)


        Next i

        ' Restore the remembered type, falling back to the last one if the index is past the list.
        If Wybr_bla_nr <= cmbBlachy.Items.Count Then
            cmbBlachy.Text = cmbBlachy.Items(Wybr_bla_nr - 1)
        Else
            i = cmbBlachy.Items.Count
            cmbBlachy.Text = cmbBlachy.Items(i - 1)
        End If

        Pokaz_tD()

    End Sub

    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click

        ' Indexes are stored 1-based, matching tt and the file numbering in Pokaz_tD.
        Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Ident = cmbBlachy.Text
        Wybr_t_nr = cmbGrubosci.SelectedIndex + 1
        Podwoj = cmbGrubosc2.SelectedIndex + 1
        ' For example, thicknesses 1.25 and 0.75 give "1.25 + 0.75".
        IdentGr = Format(tt(Wybr_t_nr), "#0.00") & " + " & Format(tt(Podwoj), "#0.00")

        MILAVAN_GeomD.ShowDialog()
        ' A return mode of 5 from the geometry dialog closes this form too.
        If Tryb_powrotu = 5 Then
            Me.Close()
        End If

        If Kontynuacja = False Then
            Exit Sub
        End If

    End Sub

    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click

        Kontynuacja = False
        Me.Close()
         
    End Sub

    Private Sub cmbBlachy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBlachy.SelectedIndexChanged
        ' While nothing is selected (-1) the stored type index is kept, but the lists are reloaded
        ' either way.
        If cmbBlachy.SelectedIndex > -1 Then Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Pokaz_tD()
    End Sub

    Private Sub cmbGrubosc2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrubosc2.SelectedIndexChanged
        Podwoj = cmbGrubosc2.SelectedIndex + 1

    End Sub

    Private Sub cmbGrubosci_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrubosci.SelectedIndexChanged
        ' Rebuilds the top list as Pokaz_tD does, so Podwoj stays within 1..Wybr_t_nr.
        Wybr_t_nr = cmbGrubosci.SelectedIndex + 1
        '//////////////////// tylko podwoj..

        cmbGrubosc2.Items.Clear()

        For i = 1 To Wybr_t_nr
            cmbGrubosc2.Items.Add(Format(tt(i), "#0.00"))
        Next i

        If Podwoj < 1 Then Podwoj = 1
        If Podwoj > Wybr_t_nr Then Podwoj = Wybr_t_nr
        cmbGrubosc2.Text = cmbGrubosc2.Items(Podwoj - 1)

    End Sub
End Class
