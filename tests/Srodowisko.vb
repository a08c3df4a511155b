<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of every test class: the program keeps its state in module globals and in the files next
''' to the exe, so each test gets the shipped settings files back when it ends.
''' </summary>
Public MustInherit Class Srodowisko
    Implements IDisposable

    Private ReadOnly Zapisane As New Dictionary(Of String, Byte())

    Protected Sub New()
        For Each Plik In Directory.GetFiles(Path.Combine(Application.StartupPath, "Configs"))
            Zapisane(Plik) = File.ReadAllBytes(Plik)
        Next
        MILAVAN.My.MyProject.Forms.MILAVAN_Wita.Czytaj_cfg()
    End Sub

    ''' <summary>The sheet T135 S320 of the catalogue (BP36), 1.00 mm, in positive position, b = 100 mm.</summary>
    Protected Shared Sub Blacha36()
        Ident = "T135 S320" : IdentGr = "1.00" : Nr_plikuS = "36" : Nr_plikuV = "36" : Perfo = 0
        Wybr_t_nr = 3 : Ile_t = 6 : Pozytyw = True : b = 100
        Dim Grubosci() As Single = {0.75, 0.88, 1.0, 1.13, 1.25, 1.5}
        For k As Integer = 1 To 6
            tt(k) = Grubosci(k - 1) : Jk(k) = 0.015 * tt(k) * 135 ^ 2
        Next
    End Sub

    ''' <summary>
    ''' Two spans of 5000 mm under q kN/m2 on the sheet Blacha36 (tables of BP36), pinned at every
    ''' support, with no self weight; not yet analysed.
    ''' </summary>
    Protected Shared Sub Dwa_przesla(ByVal q As Single)
        Blacha36()
        Jezyk = 1 : JezykL = 1 : Uw_cwl = 0 : Ile_L = 2 : L(1) = 5000 : L(2) = 5000 : TotalL1 = 10000
        For p As Integer = 1 To 8
            TypPodp(p) = 1 : TypPrzes(p) = 1 : Jy(p) = Jk(3) : DoW2Z(p) = 0 : TypSzcze(p) = 0
        Next
        TypPodp(9) = 1
        Ile_qc = 1 : q1c(1) = q : q2c(1) = q : x1q(1) = 0 : x2q(1) = TotalL1 : Wspqc(1) = 1
    End Sub

    ''' <summary>Lays the nodes and solves the beam for characteristic and design loads, as the geometry forms do.</summary>
    Protected Shared Sub Licz()
        Belka_Intrf()
        BelkaR(0, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
        BelkaR(1, NP, NL, NR, MG_RR, MG_SW, MG_DS, MG_MP, MG_RE, MG_UG, MG_UGP, MG_MPP)
    End Sub

    ''' <summary>The text of the last report the program wrote, BP.wyd.</summary>
    Protected Shared Function Raport() As String
        Return File.ReadAllText(Path.Combine(Application.StartupPath, "BP.wyd"))
    End Function

    ''' <summary>Clicks a control that has no PerformClick, as a user would.</summary>
    Protected Shared Sub Kliknij(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs Akcja as a user's click would, while a timer deals with each window that opens on the
    ''' way (dialogs and message boxes): Odpowiedz gets it and may fill it and click on; a window it
    ''' leaves open is closed. Returns the title and, for a message box, the message of each window.
    ''' </summary>
    Protected Shared Function Okna(ByVal Akcja As Action, Optional ByVal Odpowiedz As Action(Of Form) = Nothing) As List(Of String)
        Dim Widziane As New List(Of Form), Opisy As New List(Of String)
        For Each f As Form In Application.OpenForms : Widziane.Add(f) : Next
        Dim Zegar As New Timer With {.Interval = 150}
        AddHandler Zegar.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If Widziane.Contains(f) OrElse Not f.Visible Then Continue For
                    Widziane.Add(f)
                    Dim Pole = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    Opisy.Add(f.Text & If(Pole Is Nothing, "", ": " & CStr(Pole.GetValue(f))))
                    ' Answered after this tick, as a timer does not tick again while its handler runs.
                    Dim Okno As Form = f, Komunikat As Boolean = Pole IsNot Nothing
                    Okno.BeginInvoke(Sub()
                                         If Odpowiedz IsNot Nothing And Not Komunikat Then Odpowiedz(Okno)
                                         If Okno.Visible Then Okno.Close()
                                     End Sub)
                    Exit For
                Next
            End Sub
        Zegar.Start()
        Try
            Akcja()
        Finally
            Zegar.Stop()
        End Try
        Return Opisy
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        FileClose()
        For Each Para In Zapisane
            File.WriteAllBytes(Para.Key, Para.Value)
        Next
    End Sub

End Class
