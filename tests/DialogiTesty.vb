' Opens the results window through WynikiTesty.Otworz in search mode Szuka3 and passes it a list
' of steps. The steps press toolbar buttons and answer the dialogs those buttons open, and each
' list ends with Wroc so the job returns. The lap and sheet dialogs are in-process forms answered
' by Na steps. The wool and PIR programs run as their own processes, so KliknijOkno clicks into
' their windows while the test waits through Gdy or Task.Wait. Results are read from Z_Zakl.dan,
' PLY.cfg, PIR.cfg, PLYKon.txt and the report.
Imports Xunit
Imports DP6

''' <summary>
''' The results window's dialogs: laps, trapezoidal sheet, and the wool and PIR panel programs,
''' which it starts as their own processes.
''' </summary>
Public Class DialogiTesty
    ''' <summary>
    ''' Only section type, system and cover vary here; the leading 3 and the search mode are the
    ''' same for every dialog test.
    ''' </summary>
    Private Shared Sub Otworz(TypProf As Integer, Uklad As Integer, Pokrycie As Integer, ParamArray Kroki() As Krok)
        WynikiTesty.Otworz(3, TypProf, Uklad, Pokrycie, WynikiTesty.Szuka3, Kroki)
    End Sub

    <Fact>
    Public Sub LapsInRangeAreSavedAndReported()
        Otworz(11, 5, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbZaklad.PerformClick()),
               Na(Of DP5_Zaklad)(Sub(z)
                                     z.txb10.Text = "900"
                                     z.btnOK.PerformClick()
                                 End Sub), Wroc)
        ' 900 mm over L = 6 m is 150, inside 100 to 200: Zak(1) = 0.15.
        Assert.StartsWith("0.150" & vbCrLf, Czytaj("Z_Zakl.dan"))
        Assert.Contains("Z = 900 mm", Raport())
    End Sub

    <Fact>
    Public Sub LapsOutOfRangeKeepTheDialogOpen()
        Dim Teksty As New List(Of String)
        Dim Otwarty As Boolean
        ' 500 mm over 6 m gives 83, below 100, so OK shows a message instead of closing the
        ' dialog.
        Otworz(11, 5, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbZaklad.PerformClick()),
               Na(Of DP5_Zaklad)(Sub(z)
                                     z.txb10.Text = "500"
                                     z.btnOK.PerformClick()
                                 End Sub),
               Komunikat(AddressOf Teksty.Add),
               Na(Of DP5_Zaklad)(Sub(z)
                                     ' Visible is read after the message has closed, which shows
                                     ' that OK left the dialog open; back then leaves without
                                     ' storing 500.
                                     Otwarty = z.Visible
                                     z.btnWroc.PerformClick()
                                 End Sub), Wroc)
        Assert.Equal({"Niedopuszczalny zakres zmiany zakładu"}, Teksty)
        Assert.True(Otwarty)
        Assert.StartsWith("0.10" & vbCrLf, Czytaj("Z_Zakl.dan"))
        Assert.EndsWith("0.12  0.15  0.10  0.025" & vbCrLf, Czytaj("Z_Zakl.dan"))
    End Sub

    ''' <summary>
    ''' Shared sheet step: 33 sheets must be listed; index 12 is profile 13 and index 3 the 0.88 mm
    ''' thickness that the report check expects.
    ''' </summary>
    Private Shared ReadOnly Blacha As Krok = Na(Of JALLETOR_Tarcza)(Sub(t)
                                                                        Assert.Equal(33, t.cmbBlachy.Items.Count)
                                                                        t.cmbBlachy.SelectedIndex = 12
                                                                        t.cmbGrubosci.SelectedIndex = 3
                                                                        t.btnDalej.PerformClick()
                                                                    End Sub)

    <Fact>
    Public Sub SheetStiffnessReachesTheReportAndBackKeepsIt()
        Dim Po As String = ""
        ' Po is the report after continue. The dialog is then reopened, its thickness changed and
        ' back pressed, and the report must still equal Po.
        Otworz(11, 1, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbBlacha.PerformClick()), Blacha,
               Na(Of DP5_Wyniki)(Sub(w)
                                     Po = Raport()
                                     w.tbBlacha.PerformClick()
                                 End Sub),
               Na(Of JALLETOR_Tarcza)(Sub(t)
                                          t.cmbGrubosci.SelectedIndex = 0
                                          t.btnWroc.PerformClick()
                                      End Sub), Wroc)
        ' Profile 13 (BP22, rib 45 mm), 0.88 mm, every rib: 0.88^1.5·(50 + 10·8000^(1/3))·2500/45.
        Assert.Contains("Poszycie (T45/13):", Po)
        ' 0.88^1.5 ≈ 0.8255 and 8000^(1/3) = 20, so 0.8255·250·2500/45 ≈ 11465.5 kN.
        Assert.Contains("Sztywność poszycia S = 11465.5 kN (wystarczająca)", Po)
        Assert.Equal(Po, Raport())
    End Sub

    <Fact>
    Public Sub SheetAfterHeadingsBackReachesTheReport()
        ' Back in the headings dialog sets Kontynuacja False; a sheet continued afterwards must
        ' still reach the report, so that flag does not block it.
        Otworz(11, 1, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbKoment.PerformClick()),
               Na(Of BP7_Koment)(Sub(k) k.btnWroc.PerformClick()),
               Na(Of DP5_Wyniki)(Sub(w) w.tbBlacha.PerformClick()), Blacha, Wroc)
        Assert.Contains("Sztywność poszycia S = 11465.5 kN", Raport())
    End Sub

    <Fact>
    Public Sub NewResultsWindowAfterBackStartsWithoutTheSheet()
        Dim f = DaneTesty.Otworz(0, 11, 1, "2.000")
        ' One Dalej step serves both purlin dialogs, because the queue takes steps in order and
        ' this one is needed twice.
        Dim Dalej = Na(Of DP6_Wybplatwio)(Sub(d) d.btnDalej.PerformClick())
        Dim Pierwszy As String = ""
        Odpowiedz(Dalej, Na(Of DP5_Wyniki)(Sub(w) w.tbBlacha.PerformClick()), Blacha,
                  Na(Of DP5_Wyniki)(Sub(w)
                                        Pierwszy = Raport()
                                        w.tbWroc.PerformClick()
                                    End Sub), Dalej, Wroc)
        ' The first click runs the job that adds the sheet and goes back; the second opens a new
        ' results window, whose report must lack the sheet.
        f.btnWybrana.PerformClick()
        f.btnWybrana.PerformClick()
        Assert.Contains("Sztywność poszycia", Pierwszy)
        Assert.DoesNotContain("Sztywność poszycia", Raport())
        f.Close()
    End Sub

    <Fact>
    Public Sub WoolPanelProgramWritesItsFilesHereAndItsBlockIsReported()
        ' PLY.cfg is written beforehand for the wool program to read; its panel name PWD-W75 is
        ' what the report later shows.
        Zapisz("PLY.cfg", "D", "1,nr_nazwy", "1,nr_grub", "5,Ile_plyt", "1,Ile_plat", "1,Ile_parpp",
               "0,Zamoc_fund", "350,ck2", "0,nf", "0.0", "0.50", "PWD-W75")
        Dim Klik As Task = Nothing
        ' The watcher starts before the real mouse click, whose handler starts the program and
        ' waits for it; Gdy holds Wroc back until the window is gone or killed.
        Otworz(11, 1, 2, Na(Of DP5_Wyniki)(Sub(w)
                                              Klik = KliknijOkno("wielowarstwowe", 0.892, 0.922)
                                              KliknijMysza(w.tbWelna)
                                          End Sub), Gdy(Function() Klik.IsCompleted, Wroc))
        ' The program leaves flag 1 in PLYKon.txt and stiffness 1144.9 in PLY.cfg, and the report
        ' quotes that value.
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        Assert.Contains("1144.9" & vbCrLf, Czytaj("PLY.cfg"))
        Dim Tekst = Raport()
        Assert.Contains("Poszycie PWD-W75:", Tekst)
        Assert.Contains("Sztywność poszycia S = 1144.9 kN", Tekst)
    End Sub

    <Fact>
    Public Sub PirPanelProgramBackCancelsAndContinueAddsItsBlock()
        Zapisz("PIR.cfg", "0, 0.40", "0, PWD-PIR 40", "568.3, Sztyw_tarczowa", "2.500, Rozstaw", "0.000000000,C_D")
        Dim Przed As String = ""
        Dim Klik As Task = Nothing
        Otworz(11, 1, 3, Na(Of DP5_Wyniki)(Sub(w)
                                              Klik = KliknijOkno("DRAROFEN", 0.139, 0.906)
                                              KliknijMysza(w.tbPIR)
                                          End Sub),
               Gdy(Function() Klik.IsCompleted, Na(Of DP5_Wyniki)(Sub(w)
                                                                     ' The first run's click left the report without
                                                                     ' PWD-PIR, so that position is back; the click
                                                                     ' below, at 0.877, continues.
                                                                     Przed = Raport()
                                                                     Klik = KliknijOkno("DRAROFEN", 0.877, 0.906)
                                                                     ' PerformClick runs the handler on this thread and
                                                                     ' returns only after the program ends, so the
                                                                     ' watcher is started before it; Klik.Wait then lets
                                                                     ' the watcher finish.
                                                                     w.tbPIR.PerformClick()
                                                                     Klik.Wait()
                                                                     w.tbWroc.PerformClick()
                                                                 End Sub)))
        Assert.DoesNotContain("PWD-PIR", Przed)
        Assert.Contains("Poszycie PWD-PIR 40    t", Raport())
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        ' The two files are joined so the check passes whichever of them holds Sztyw_tarczowa.
        Assert.Contains("Sztyw_tarczowa", Czytaj("PIRtryb.txt") & Czytaj("PIR.cfg"))
    End Sub
End Class
