Imports Xunit
Imports DP6

''' <summary>
''' The results window's dialogs: laps, trapezoidal sheet, and the wool and PIR panel programs,
''' which it starts as their own processes.
''' </summary>
Public Class DialogiTesty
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
        Otworz(11, 5, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbZaklad.PerformClick()),
               Na(Of DP5_Zaklad)(Sub(z)
                                     z.txb10.Text = "500"
                                     z.btnOK.PerformClick()
                                 End Sub),
               Komunikat(AddressOf Teksty.Add),
               Na(Of DP5_Zaklad)(Sub(z)
                                     Otwarty = z.Visible
                                     z.btnWroc.PerformClick()
                                 End Sub), Wroc)
        Assert.Equal({"Niedopuszczalny zakres zmiany zakładu"}, Teksty)
        Assert.True(Otwarty)
        Assert.StartsWith("0.10" & vbCrLf, Czytaj("Z_Zakl.dan"))
    End Sub

    <Fact>
    Public Sub SheetStiffnessReachesTheReport()
        Otworz(11, 1, 1, Na(Of DP5_Wyniki)(Sub(w) w.tbBlacha.PerformClick()),
               Na(Of JALLETOR_Tarcza)(Sub(t)
                                          Assert.Equal(33, t.cmbBlachy.Items.Count)
                                          t.cmbBlachy.SelectedIndex = 12
                                          t.cmbGrubosci.SelectedIndex = 3
                                          t.btnDalej.PerformClick()
                                      End Sub), Wroc)
        ' Profile 13 (BP22, rib 45 mm), 0.88 mm, every rib: 0.88^1.5·(50 + 10·8000^(1/3))·2500/45.
        Dim Tekst = Raport()
        Assert.Contains("Poszycie (T45/13):", Tekst)
        Assert.Contains("Sztywność poszycia S = 11465.5 kN (wystarczająca)", Tekst)
    End Sub

    <Fact>
    Public Sub WoolPanelProgramWritesItsFilesHereAndItsBlockIsReported()
        Zapisz("PLY.cfg", "D", "1,nr_nazwy", "1,nr_grub", "5,Ile_plyt", "1,Ile_plat", "1,Ile_parpp",
               "0,Zamoc_fund", "350,ck2", "0,nf", "0.0", "0.50", "PWD-W75")
        Otworz(11, 1, 2, Na(Of DP5_Wyniki)(Sub(w)
                                              Dim Klik = KliknijOkno("wielowarstwowe", 0.892, 0.922)
                                              w.tbWelna.PerformClick()
                                              Klik.Wait()
                                              w.tbWroc.PerformClick()
                                          End Sub))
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
        Otworz(11, 1, 3, Na(Of DP5_Wyniki)(Sub(w)
                                              Dim Klik = KliknijOkno("DRAROFEN", 0.139, 0.906)
                                              w.tbPIR.PerformClick()
                                              Klik.Wait()
                                              Przed = Raport()
                                              Klik = KliknijOkno("DRAROFEN", 0.877, 0.906)
                                              w.tbPIR.PerformClick()
                                              Klik.Wait()
                                              w.tbWroc.PerformClick()
                                          End Sub))
        Assert.DoesNotContain("PWD-PIR", Przed)
        Assert.Contains("Poszycie PWD-PIR 40    t", Raport())
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        Assert.Contains("Sztyw_tarczowa", Czytaj("PIRtryb.txt") & Czytaj("PIR.cfg"))
    End Sub
End Class
