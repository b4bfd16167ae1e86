Imports System.Drawing.Imaging

''' <summary>
''' STAND-IN for W98_prt.exe, the report renderer and printer that DP6 runs and that cannot be had
''' here. Started as W98_prt.exe "&lt;folder&gt;\W_KK.txt": the first line of W_KK.txt holds the mode,
''' the next the path of JALLETOR.wyd, whose records it draws on one A4 page in millimetres:
''' "1,x,y,f" a line point (f 0 moves, 1 draws), "3,x,y,colour,,height,...,weight" and a text line,
''' "5,x,y,w,h" and a picture path (a frame where the picture is missing); "8,n", a font set, is
''' passed over, one font serving every language.
''' Mode -20 writes the page to $a2.emf (as PNG) for the results window; in place of a printer or
''' an EMF export, mode -1 writes W98_druk.png, mode 1 W98_drukW.png and mode 2 W98_eksport.png.
''' Other modes (3, -3) need nothing.
''' </summary>
Module W98_prt
    Const Skala As Single = 3.7F 'pixels per millimetre

    Sub Main(ByVal args() As String)
        Dim Folder As String = Sciezka(args(0))
        Folder = IO.Path.GetDirectoryName(Folder)
        Dim Kk() As String = IO.File.ReadAllLines(IO.Path.Combine(Folder, "W_KK.txt"))
        Dim Plik As String = ""
        Select Case CInt(Val(Kk(0).Split(","c)(0)))
            Case -20 : Plik = "$a2.emf"
            Case -1 : Plik = "W98_druk.png"
            Case 1 : Plik = "W98_drukW.png"
            Case 2 : Plik = "W98_eksport.png"
            Case Else : Exit Sub
        End Select
        Using Strona As New Bitmap(CInt(182 * Skala), CInt(297 * Skala))
            Rysuj(Strona, IO.File.ReadAllLines(Sciezka(Kk(1).Trim())))
            Strona.Save(IO.Path.Combine(Folder, Plik), ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>
    ''' The code writes Windows paths ("folder\file"); here the separator is made the system's one.
    ''' </summary>
    Function Sciezka(p As String) As String
        Return p.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Reads a coordinate: empty keeps the last value, "@n" is relative to it.
    ''' </summary>
    Function Wsp(Pole As String, Ostatnia As Single) As Single
        Pole = Pole.Trim()
        If Pole = "" Then Return Ostatnia
        If Pole.StartsWith("@") Then Return Ostatnia + CSng(Val(Pole.Substring(1)))
        Return CSng(Val(Pole))
    End Function

    Sub Rysuj(Strona As Bitmap, Rekordy() As String)
        Dim px, py, tx, ty, Wys As Single
        Wys = 3.5F
        Using g As Graphics = Graphics.FromImage(Strona), Pioro As New Pen(Color.Black)
            g.Clear(Color.White)
            g.ScaleTransform(Skala, Skala)
            Pioro.Width = 0.2F
            Dim i As Integer = 0
            Do While i < Rekordy.Length
                ' Fields a record lacks read as empty.
                Dim f() As String = (Rekordy(i) & ",,,,,,,,,,,").Split(","c)
                Select Case f(0).Trim()
                    Case "1"
                        Dim x As Single = Wsp(f(1), px), y As Single = Wsp(f(2), py)
                        If Val(f(3)) = 1 Then g.DrawLine(Pioro, px, py, x, y)
                        px = x : py = y
                    Case "3"
                        i += 1
                        Dim Tekst As String = If(i < Rekordy.Length, Rekordy(i), "")
                        tx = Wsp(f(1), tx) : ty = Wsp(f(2), ty)
                        If f(5).Trim() <> "" Then Wys = CSng(Val(f(5)))
                        Dim Styl As FontStyle = If(Val(f(11)) >= 600, FontStyle.Bold, FontStyle.Regular)
                        Using Czcionka As New Font(FontFamily.GenericSansSerif, Wys * 0.8F, Styl, GraphicsUnit.Pixel),
                              Pedzel As New SolidBrush(If(Val(f(3)) = 4, Color.Red, Color.Black))
                            ' y is the base line of the text.
                            g.DrawString(Tekst, Czcionka, Pedzel, tx, ty - Wys)
                            tx += g.MeasureString(Tekst, Czcionka).Width
                        End Using
                    Case "5"
                        i += 1
                        Dim Obraz As String = If(i < Rekordy.Length, Sciezka(Rekordy(i).Trim()), "")
                        Dim r As New RectangleF(CSng(Val(f(1))), CSng(Val(f(2))), CSng(Val(f(3))), CSng(Val(f(4))))
                        If IO.File.Exists(Obraz) Then
                            Using b As Image = Image.FromFile(Obraz)
                                g.DrawImage(b, r)
                            End Using
                        Else
                            g.DrawRectangle(Pioro, r.X, r.Y, r.Width, r.Height)
                        End If
                End Select
                i += 1
            Loop
        End Using
    End Sub
End Module
