''' <summary>
''' Stand-in for the outside printing program W98_prt.exe. It reads the control file named on its
''' command line (line 1: mode; next lines: .wyd report paths), draws the first report onto a
''' bitmap and saves it as PNG under the name the callers read: mode -20 gives $a2.emf, any other
''' mode $a1.emf, in the folder of the control file. No printer is driven.
''' Records drawn: 1 line or move, 3 text at a position (the text on the next line), 5 picture
''' (its path on the next line); the others are skipped. Coordinates are in mm.
''' </summary>
Module W98_prt

    Const Skala As Single = 3.8F        ' pixels per mm: 178 mm fill the 690 px of the preview

    Function Sciezka(ByVal Tekst As String) As String
        Return Tekst.Trim().Trim(""""c).Replace("\", "/")
    End Function

    Function Liczba(ByVal Pole As String) As Single
        Return CSng(Val(Pole))
    End Function

    Sub Main(ByVal Args() As String)
        Dim Sterowanie As String = Sciezka(String.Join(" ", Args))
        Dim Linie() As String = File.ReadAllLines(Sterowanie)
        Dim Tryb As Integer = CInt(Val(Linie(0)))
        Dim Raport() As String = File.ReadAllLines(Sciezka(Linie(1)))
        Dim Strona As New Bitmap(690, 2700)
        Dim G As Graphics = Graphics.FromImage(Strona)
        G.Clear(Color.White)
        G.TextRenderingHint = Text.TextRenderingHint.AntiAlias
        Dim X, Y, Xt, Yt As Single
        Dim k As Integer = 0
        While k < Raport.Length
            Dim P() As String = Raport(k).Split(","c)
            Select Case P(0).Trim()
                Case "1"
                    Dim Xn As Single = Liczba(P(1)), Yn As Single = Liczba(P(2))
                    If P.Length > 3 AndAlso P(3).Trim() = "1" Then G.DrawLine(Pens.Black, X * Skala, Y * Skala, Xn * Skala, Yn * Skala)
                    X = Xn : Y = Yn
                Case "3"
                    k += 1
                    If P(1).Trim() <> "" Then Xt = Liczba(P(1))
                    If P(2).StartsWith("@") Then
                        Yt += Liczba(P(2).Substring(1))
                    ElseIf P(2).Trim() <> "" Then
                        Yt = Liczba(P(2))
                    End If
                    Dim H As Single = Liczba(P(5))
                    Dim Styl As FontStyle = If(P.Length > 11 AndAlso Liczba(P(11)) >= 700, FontStyle.Bold, FontStyle.Regular)
                    Using F As New Font(FontFamily.GenericSansSerif, H * Skala * 0.8F, Styl, GraphicsUnit.Pixel)
                        Dim Tekst As String = If(k < Raport.Length, Raport(k), "")
                        ' The position is the text's baseline; the next text without an x goes on after it.
                        G.DrawString(Tekst, F, Brushes.Black, Xt * Skala, (Yt - H) * Skala)
                        Xt += G.MeasureString(Tekst, F, PointF.Empty, StringFormat.GenericTypographic).Width / Skala
                    End Using
                Case "5"
                    k += 1
                    Dim Plik As String = If(k < Raport.Length, Sciezka(Raport(k)), "")
                    If File.Exists(Plik) Then
                        Using Obraz As Image = Image.FromFile(Plik)
                            G.DrawImage(Obraz, Liczba(P(1)) * Skala, Liczba(P(2)) * Skala, Liczba(P(3)) * Skala, Liczba(P(4)) * Skala)
                        End Using
                    End If
            End Select
            k += 1
        End While
        G.Dispose()
        Dim Wynik As String = If(Tryb = -20, "$a2.emf", "$a1.emf")
        Strona.Save(Path.Combine(Path.GetDirectoryName(Sterowanie), Wynik), Imaging.ImageFormat.Png)
    End Sub

End Module
