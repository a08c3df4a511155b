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

    ''' <summary>Clicks a control that has no PerformClick, as a user would.</summary>
    Protected Shared Sub Kliknij(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FileClose()
        For Each Para In Zapisane
            File.WriteAllBytes(Para.Key, Para.Value)
        Next
    End Sub

End Class
