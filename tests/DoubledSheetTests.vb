Public Class DoubledSheetTests
    Inherits Srodowisko

    <Fact>
    Public Sub DataDialogSavesAndOpensTheSheetChoice()
        Dim Wybor As String = ""
        Using f As New MILAVAN2_DanebcD
            f.Show()
            f.txbB.Text = "160"
            f.rbtS350.Checked = True
            Dim Opisy = Okna(Sub() f.btnDalej.PerformClick(),
                             Sub(o)
                                 Dim w = CType(o, MILAVAN_WybblachyD)
                                 Wybor = w.cmbBlachy.Items(0) & "|" & w.cmbBlachy.Items.Count & "|" & w.cmbGrubosci.Items.Count
                             End Sub)
            Assert.Equal(1, Opisy.Count)
        End Using
        Assert.Equal("T55P S350|10|6", Wybor)
        Assert.Equal(160.0F, b)
        Assert.Equal({0, 0, 0, 1}, {StalW(1), StalW(2), StalW(3), StalW(4)})
    End Sub

End Class
