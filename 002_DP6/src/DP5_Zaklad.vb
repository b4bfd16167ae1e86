Imports DP6.DP6_Module
Imports System.IO
''' <summary>
''' Lets the user edit the lap lengths stored in the shared Zak array for the layout selected by
''' Uklad. On load it hides the optional rows, sets captions for the language in Jezyk, fills the
''' boxes from Zak scaled by L, builds each range label and shows a bitmap of the layout. The OK
''' handler reverses that scaling, checks each visible entry against the same base limits, stores
''' passing values in Zak, and writes all eleven slots to Z_Zakl.dan only when every entry passed.
''' The shared Kontynuacja flag records success, and the back button closes without saving.
''' </summary>
Public Class DP5_Zaklad
    Private Sub DP5_Zaklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Plik As FileStream
        ' Kontynuacja starts in its success state when the dialog opens, before any OK click.
        Kontynuacja = True
        ' Rows two to four (caption, text box and range label) start hidden; each layout case
        ' below shows only the rows it uses, so a single-lap layout shows just the first row.
        Label11.Visible = False
        txb11.Visible = False
        Label21.Visible = False
        Label12.Visible = False
        txb12.Visible = False
        Label22.Visible = False
        Label13.Visible = False
        txb13.Visible = False
        Label23.Visible = False

        Dim Rysunek As String, Linia1 As String, Linia2 As String
        Dim Zakl As String, Zakl1 As String, Zakl2 As String, Zakl3 As String, Skraj As String

        ' Builds the row captions for the chosen language: Zakl for single-lap layouts, Zakl1 to
        ' Zakl3 for multi-lap ones and Skraj for the fourth row.
        Select Case Jezyk
            ' ******************* Jezyk polski *************************************
            Case 0
                Me.Text = "Załady"
                btnWroc.Text = "wróć"
                Zakl = "Zakład Z"
                Zakl1 = "Zakład Z1"
                Zakl2 = "Zakład Z2"
                Zakl3 = "Zakład Z3"
                Skraj = "Skraj   S"
            ' ******************* Jezyk angielski **********************************
            Case 1
                Me.Text = "Laps"
                btnWroc.Text = "back"
                Zakl = "Lap Z"
                Zakl1 = "Lap Z1"
                Zakl2 = "Lap Z2"
                Zakl3 = "Lap Z3"
                Skraj = "But  S"
            ' ******************* Jezyk rosyjski ***********************************
            Case 2
                Me.Text = "Нахлёстки"
                btnWroc.Text = "вернись"
                Zakl = "Нахлёстка Z"
                Zakl1 = "Нахлёстка Z1"
                Zakl2 = "Нахлёстка Z2"
                Zakl3 = "Нахлёстка Z3"
                Skraj = "     Конец S"
            Case 3
                Me.Text = "Laps"
                btnWroc.Text = "back"
                Zakl = "Lap"
                Zakl1 = "Lap Z1"
                Zakl2 = "Lap Z2"
                Zakl3 = "Lap Z3"
                Skraj = "But  S"
        End Select

        ' Each case maps rows to slots of Zak and builds the range text. A box shows 1000 * L *
        ' Zak(i) in whole mm, and the limits are the base values times L; e.g. with L = 2 and
        ' Zak(1) = 0.15, case 5 shows 300 and "min: 200, max: 400". Some slots are shared: 2 and 3
        ' by layouts 6, 12 and 13, 4 by 12, 13 and 14, and 5 and 6 by 9, 10 and 11, so editing one
        ' layout changes the others.
        Select Case Uklad

            ' ***************** Uklad o polozeniu leznym *************************
            Case 5
                Label10.Text = Zakl
                With txb10
                    .Text = NaszFor(1000 * L * Zak(1), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Rysunek = "Rys2z"
            ' ***************** Uklady wielozakladowe o polozeniu lezacym ********
            Case 6
                Label10.Text = Zakl1
                With txb10
                    .Text = NaszFor(1000 * L * Zak(2), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Label11.Text = Zakl2
                With txb11
                    .Text = NaszFor(1000 * L * Zak(3), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(250 * L, "####0") + " mm)"
                Label21.Text = Linia1 + Linia2
                Rysunek = "Rys3z"
                txb11.Visible = True
                Label11.Visible = True
                Label21.Visible = True
            ' Three laps in slots 8 to 10 plus the edge S in slot 11; the third row reuses Linia1
            ' and Linia2 from the second row, so both show the 100 to 200 range.
            Case 7, 8
                Label10.Text = Zakl1
                With txb10
                    .Text = NaszFor(1000 * L * Zak(8), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(50 * L, "####0") + ", max: "
                Linia2 = NaszFor(180 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Label11.Text = Zakl2
                With txb11
                    .Text = NaszFor(1000 * L * Zak(9), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label21.Text = Linia1 + Linia2
                Label12.Text = Zakl3
                With txb12
                    .Text = NaszFor(1000 * L * Zak(10), "###0")
                End With
                Label22.Text = Linia1 + Linia2
                Label13.Text = Skraj
                With txb13
                    ' Slot 11 is shown as 1000 * Zak(11) without L, so this value does not scale
                    ' with L.
                    .Text = NaszFor(1000 * Zak(11), "###0")
                End With
                Rysunek = "Rys4w"
                txb11.Visible = True
                Label11.Visible = True
                Label21.Visible = True
                txb12.Visible = True
                Label12.Visible = True
                Label22.Visible = True
                txb13.Visible = True
                Label13.Visible = True
                Label23.Visible = True
            Case 9
                Label10.Text = Zakl1
                With txb10
                    .Text = NaszFor(1000 * L * Zak(5), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Label11.Text = Zakl2
                With txb11
                    .Text = NaszFor(1000 * L * Zak(6), "###0")
                End With
                ' Linia1 and Linia2 are not rebuilt, so the second row shows the first row's 100
                ' to 200 range.
                Label21.Text = Linia1 + Linia2
                Rysunek = "Rys3zt"
                txb11.Visible = True
                Label11.Visible = True
                Label21.Visible = True
            Case 10, 11
                Label10.Text = Zakl1
                With txb10
                    .Text = NaszFor(1000 * L * Zak(5), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Label11.Text = Zakl2
                With txb11
                    .Text = NaszFor(1000 * L * Zak(6), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(150 * L, "####0") + ", max: "
                Linia2 = NaszFor(250 * L, "####0") + " mm)"
                Label21.Text = Linia1 + Linia2
                Label12.Text = Zakl3
                With txb12
                    .Text = NaszFor(1000 * L * Zak(7), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Label22.Text = Linia1 + Linia2
                Rysunek = "Rys4t"
                txb11.Visible = True
                Label11.Visible = True
                Label21.Visible = True
                txb12.Visible = True
                Label12.Visible = True
                Label22.Visible = True
            ' The same first two rows as case 6, plus a third lap in slot 4 that shows the second
            ' row's range text.
            Case 12, 13
                Label10.Text = Zakl1
                With txb10
                    .Text = NaszFor(1000 * L * Zak(2), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Label11.Text = Zakl2
                With txb11
                    .Text = NaszFor(1000 * L * Zak(3), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(250 * L, "####0") + " mm)"
                Label21.Text = Linia1 + Linia2
                Label12.Text = Zakl3
                With txb12
                    .Text = NaszFor(1000 * L * Zak(4), "###0")
                End With
                Label22.Text = Linia1 + Linia2
                Rysunek = "Rys4z"
                txb11.Visible = True
                Label11.Visible = True
                Label21.Visible = True
                txb12.Visible = True
                Label12.Visible = True
                Label22.Visible = True
            Case 14
                Label10.Text = Zakl
                With txb10
                    .Text = NaszFor(1000 * L * Zak(4), "###0")
                End With
                Linia1 = "mm  (min: " + NaszFor(100 * L, "####0") + ", max: "
                Linia2 = NaszFor(200 * L, "####0") + " mm)"
                Label20.Text = Linia1 + Linia2
                Rysunek = "Rys42"
        End Select

        ' Rysunek ukladu laskowego
        Plik = New FileStream(Application.StartupPath + "\Zaklady\" + Rysunek + ".bmp", FileMode.Open, FileAccess.Read)
        ' The picture is copied out of the stream, so the stream is closed at once.
        PictureBox1.Image = New Bitmap(Image.FromStream(Plik))
        Plik.Close()

    End Sub

    ''' <summary>
    ''' Turns each visible entry back into a fraction by dividing by L and checks it against the
    ''' base limits. Only a passing value is written to its slot of Zak.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim BX As Single

        ' Reset on every click, so an earlier failure does not block a corrected retry.
        Kontynuacja = True

        Select Case Uklad
            ' ***************** Uklad o polozeniu leznym *************************
            Case 5
                With txb10
                    ' Worked example: with L = 2, an entry of 300 gives BX = 150, which lies
                    ' inside 100 to 200, so Zak(1) = 0.15. That is the same value the load step
                    ' showed as 300.
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(1) = BX / 1000
                End With
            Case 6
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(2) = BX / 1000
                End With
                With txb11
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 250 Then Kontynuacja = False Else Zak(3) = BX / 1000
                End With
            Case 7, 8
                ' Each row is checked on its own. A valid row updates Zak even when a later row
                ' fails, so the values in memory can change although nothing is saved.
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 50 Or BX > 180 Then Kontynuacja = False Else Zak(8) = BX / 1000
                End With
                With txb11
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(9) = BX / 1000
                End With
                With txb12
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(10) = BX / 1000
                End With
                With txb13
                    ' The edge entry is not divided by L, so its limits of 5 to 50 apply to the
                    ' typed number directly; 20 gives Zak(11) = 0.02.
                    BX = CzytajSng(.Text)
                    If BX < 5 Or BX > 50 Then Kontynuacja = False Else Zak(11) = BX / 1000
                End With
            Case 9
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(5) = BX / 1000
                End With
                With txb11
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(6) = BX / 1000
                End With
            Case 10, 11
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(5) = BX / 1000
                End With
                With txb11
                    BX = CzytajSng(.Text) / L
                    If BX < 150 Or BX > 250 Then Kontynuacja = False Else Zak(6) = BX / 1000
                End With
                With txb12
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 250 Then Kontynuacja = False Else Zak(7) = BX / 1000
                End With
            Case 12, 13
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(2) = BX / 1000
                End With
                With txb11
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 250 Then Kontynuacja = False Else Zak(3) = BX / 1000
                End With
                With txb12
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 250 Then Kontynuacja = False Else Zak(4) = BX / 1000
                End With
            Case 14
                With txb10
                    BX = CzytajSng(.Text) / L
                    If BX < 100 Or BX > 200 Then Kontynuacja = False Else Zak(4) = BX / 1000
                End With
        End Select

        ' Saves only when every visible row passed.
        If Kontynuacja = True Then
            ' Zapis danych na dysk (L)
            FileOpen(2, Application.StartupPath + "\Z_Zakl.dan", OpenMode.Output)
            Print(2, NaszFor(Zak(1), "#0.000") + vbCrLf)
            Print(2, NaszFor(Zak(2), "#0.000") + "  " + NaszFor(Zak(3), "#0.000") + "  " + NaszFor(Zak(4), "#0.000") + vbCrLf)
            Print(2, NaszFor(Zak(5), "#0.000") + "  " + NaszFor(Zak(6), "#0.000") + "  " + NaszFor(Zak(7), "#0.000") + vbCrLf)
            Print(2, NaszFor(Zak(8), "#0.000") + "  " + NaszFor(Zak(9), "#0.000") + "  " + NaszFor(Zak(10), "#0.000") + "  " + NaszFor(Zak(11), "#0.000") + vbCrLf)
            FileClose(2)
            Me.Close()
        Else
            ' Shown when any row is out of range. The dialog is not closed, so the user can
            ' correct the entry.
            MsgBox("Niedopuszczalny zakres zmiany zakładu", vbCritical, "JALLETOR")
        End If
    End Sub

    ''' <summary>
    ''' Closes without reading the boxes, so the file is not written and Zak keeps whatever the last
    ''' OK click stored.
    ''' </summary>
    Private Sub btnWroc_Click(sender As Object, e As EventArgs) Handles btnWroc.Click
        Me.Close()
    End Sub
End Class
