' Tests the results window DP5_Wyniki in two ways. Otworz opens it modally on a prepared
' DP_ZGI.txt and reset module state, so bracing starts at 2 and continuation at True; other tests
' reach it through the main window's search buttons. Queued steps act on each window as it
' appears, and the report is then read back with Raport. The last step must close the results
' window, since the dialog returns only then.
Imports Xunit
Imports DP6

''' <summary>
''' DP6 results window DP5_Wyniki: the report for each search, its page through the renderer's
''' stand-in, and the toolbar.
''' </summary>
Public Class WynikiTesty
    ''' <summary>
    ''' Opens the results window as the main window does, after its start has read JALLETOR.cfg,
    ''' on the DP_ZGI.txt given, and answers it with the steps.
    ''' </summary>
    Public Shared Sub Otworz(Szuka As Integer, TypProf As Integer, Uklad As Integer, Pokrycie As Integer,
                             DP_ZGI As String, ParamArray Kroki() As Krok)
        ' The main window opens only so that its start reads JALLETOR.cfg into the module, and it
        ' is closed at once.
        DaneTesty.Otworz(0, TypProf, Uklad, "2.000", Pokrycie).Close()
        DP6_Module.Szuka = Szuka
        DP6_Module.Teznik = 2
        DP6_Module.Kontynuacja = True
        DP6_Module.TrybTarczy = 0
        Zapisz("DP_ZGI.txt", DP_ZGI)
        Odpowiedz(Kroki)
        ' The dialog blocks until a step closes it, so Kroki must end with a back or exit click.
        Call New DP5_Wyniki().ShowDialog()
    End Sub

    Public Const Szuka3 As String = "0.08,0.5,0.4,0.3,0.2,0,""-"",150"

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub ReportHoldsTheRecordsOfTheSearch(Szuka As Integer)
        Dim f = DaneTesty.Otworz(0, 11, 1, "2.000")
        Dim Strona As Image = Nothing
        Dim Kroki As New List(Of Krok)
        ' Search 3 first shows the DP6_Wybplatwio picker, so its continue step must be queued
        ' before the results step.
        If Szuka = 3 Then Kroki.Add(Na(Of DP6_Wybplatwio)(Sub(d) d.btnDalej.PerformClick()))
        Kroki.Add(Na(Of DP5_Wyniki)(Sub(w)
                                       Strona = w.PictureBox2.Image
                                       w.tbWroc.PerformClick()
                                   End Sub))
        Odpowiedz(Kroki.ToArray())
        ' Szuka picks the button by index: 1 gives btnSzukaj1, 2 gives btnSzukaj2 and 3 gives
        ' btnWybrana.
        DaneTesty.Kliknij({f.btnSzukaj1, f.btnSzukaj2, f.btnWybrana}(Szuka - 1))
        Dim Tekst = Raport()
        Dim r = DaneTesty.Rekordy().Select(Function(x) x.Split(","c)).ToList()
        If Szuka = 3 Then
            Assert.Contains("Sprawdzana płatew:   " & DP6_Module.Wybr_platew_naz, Tekst)
            ' Field 1 of the single record is a fraction: 0.5 would appear as "50%" after W1 (Qd).
            Assert.Contains("W1 (Qd)   " & Format(100 * Val(r(0)(1)), "##0") & "%", Tekst)
            ' System 1 has no laps, so no lap picture.
            Assert.DoesNotContain("\Obrazki\.bmp", Tekst)
        Else
            ' The first field of the first record counts the rows after it, so a record starting
            ' "3" is followed by three rows.
            Assert.Equal(r.Count - 1, CInt(r(0)(0)))
            For Each p In r.Skip(1)
                Assert.Contains(p(0).Trim(""""c), Tekst)
                ' The fourth field is shown as a whole percent: 0.9 gives "90%".
                Assert.Contains(Format(100 * Val(p(3)), "##0") & "%", Tekst)
            Next
        End If
        Assert.Contains("S350GD", Tekst)
        Assert.Contains("Liczba tężników:  " & DP6_Module.Teznik, Tekst)
        ' The page has the same size for every search.
        Assert.Equal(New Size(673, 1099), Strona.Size)
        f.Close()
    End Sub

    <Fact>
    Public Sub FootnoteOfNegativeLrobNamesItsReinforcement()
        Otworz(1, 11, 1, 1, "1" & vbCrLf & """Z200x55/48x2.50"",0.067,""S350"",0.9,0.5,0.4,0.3,-2.5,""Z200x55/48x2.50""",
               Wroc)
        ' The negative value in the record brings up the footnote, which quotes the profile name
        ' from the record's last field.
        Assert.Contains(" *)  na podporach wzmocnienie profilem Z200x55/48x2.50", Raport())
    End Sub

    <Theory>
    <InlineData(22, "\Obrazki\C.bmp")>
    <InlineData(23, "\Obrazki\C+.bmp")>
    Public Sub SectionPictureFollowsTheType(TypProf As Integer, Obraz As String)
        Otworz(3, TypProf, 1, 1, Szuka3, Wroc)
        ' The trailing vbLf checks that the path ends its report line.
        Assert.Contains(Folder & Obraz & vbLf, Raport())
    End Sub

    <Fact>
    Public Sub PrintPrintWAndExportWriteTheirFiles()
        Dim Pliki = {"W98_druk.png", "W98_drukW.png", "W98_eksport.png"}.Select(Function(p) IO.Path.Combine(Folder, p)).ToList()
        ' The files are deleted first, so Exists passes only if these three clicks wrote them;
        ' File.Delete does nothing for a missing file.
        Pliki.ForEach(AddressOf IO.File.Delete)
        Otworz(3, 11, 1, 1, Szuka3, Na(Of DP5_Wyniki)(Sub(w)
                                                     w.tbPrint.PerformClick()
                                                     w.tbPrintW.PerformClick()
                                                     w.tbEMF.PerformClick()
                                                     w.tbWroc.PerformClick()
                                                 End Sub))
        Assert.All(Pliki, Sub(p) Assert.True(IO.File.Exists(p), p))
    End Sub

    <Fact>
    Public Sub HeadingsRebuildTheHeaderAndBackKeepsIt()
        Dim Po As String = ""
        Otworz(3, 11, 1, 1, Szuka3,
               Na(Of DP5_Wyniki)(Sub(w) w.tbKoment.PerformClick()),
               Na(Of BP7_Koment)(Sub(k)
                                     k.TextBox1.Text = "Nowy opis"
                                     k.btnDalej.PerformClick()
                                 End Sub),
               Na(Of DP5_Wyniki)(Sub(w)
                                     Po = Raport()
                                     w.tbKoment.PerformClick()
                                 End Sub),
               Na(Of BP7_Koment)(Sub(k)
                                     k.TextBox1.Text = "Inny"
                                     k.btnWroc.PerformClick()
                                 End Sub),
               Wroc)
        ' The new heading sits on its own line just before the line starting 3,55.,12., so the
        ' header was rebuilt with it.
        Assert.Contains(vbLf & "Nowy opis" & vbLf & "3,55.,12.", Po)
        ' Back from the second edit leaves the report as it was after the first edit, and Nagl4
        ' keeps the continued text.
        Assert.Equal(Po, Raport())
        Assert.Equal("Nowy opis", DP6_Module.Nagl4)
    End Sub

    <Fact>
    Public Sub BracingAddAndRemoveRecomputeAndBackUndoes()
        Dim Przyciski As Boolean = True
        Dim Po As String = ""
        Otworz(3, 11, 1, 1, Szuka3, Na(Of DP5_Wyniki)(Sub(w)
                                                     w.tbDodaj_T.PerformClick()
                                                     Po = Raport()
                                                     Przyciski = w.tbDodaj_T.Enabled Or w.tbUsun_T.Enabled
                                                     w.tbWroc.PerformClick()
                                                 End Sub))
        ' Adding one to the starting 2 gives 3, and the report marks the count as changed by the
        ' user.
        Assert.Contains("Liczba tężników:  3" & vbLf & "3,,,1,1.5,3.5,1.,0.,0,0,0,400,5" & vbLf & " (zmieniona przez użytkownika)", Po)
        ' After one change, both the add and remove buttons are disabled.
        Assert.False(Przyciski)
        ' Back restores the module's bracing count and leaves continuation on.
        Assert.Equal(2, DP6_Module.Teznik)
        Assert.True(DP6_Module.Kontynuacja)
        Otworz(3, 11, 1, 1, Szuka3, Na(Of DP5_Wyniki)(Sub(w)
                                                     w.tbUsun_T.PerformClick()
                                                     w.tbWroc.PerformClick()
                                                 End Sub))
        ' The fresh window starts from 2 again, so removing one shows 1.
        Assert.Contains("Liczba tężników:  1", Raport())
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindowToo()
        Dim f = DaneTesty.Otworz(0, 11, 1, "2.000")
        Odpowiedz(Na(Of DP5_Wyniki)(Sub(w) w.tbExit.PerformClick()))
        f.btnSzukaj1.PerformClick()
        ' Exit clears Kontynuacja and also disposes the main window f that started the search.
        Assert.False(DP6_Module.Kontynuacja)
        Assert.True(f.IsDisposed)
    End Sub
End Class
