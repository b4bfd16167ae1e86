' Tests the Welna form through its files: each test writes JALLETOR.cfg and PLY.cfg, shows the
' form and clicks continue or back. It then reads PLY.cfg and PLYKon.txt back. Continue rewrites
' PLY.cfg with the computed Si, and queued replies record the text of any warning boxes.
Imports Xunit
Imports PLYTAR2

''' <summary>
''' PLYTAR2.exe, form Welna: start, continue with Si for roof and wall panels, back, empty lining.
''' </summary>
Public Class WelnaTesty
    ''' <summary>
    ''' Span 6 m in JALLETOR.cfg gives nty = 5 panels; PLY.cfg as btnDalej_Click writes it.
    ''' </summary>
    Private Function Otworz(Jezyk As Integer, Panel As String, Pary As Integer, Fundament As Integer) As Welna
        ZapiszCfg(Jezyk, 11, 1, "6.000", "2.000")
        Zapisz("PLY.cfg", Panel, "1,nr_nazwy", "1,nr_grub", "5,Ile_plyt", "2,Ile_plat", Pary & ",Ile_parpp",
               Fundament & ",Zamoc_fund", "350,ck2", "4,nf", "1144.9", "0.50", "PWD-W75")
        Dim f As New Welna
        f.Show()
        Return f
    End Function

    Private Function Linia(n As Integer) As String
        ' Splitting on CRLF without dropping empty entries keeps blank lines counted, so each
        ' index matches the written order.
        Return Czytaj("PLY.cfg").Split({vbCrLf}, StringSplitOptions.None)(n)
    End Function

    <Fact>
    Public Sub StartShowsTextsAndRestoresSavedChoices()
        Dim f = Otworz(1, "S", 2, 1)
        Assert.Equal("Multilayer slabs with mineral wool core", f.Text)
        Assert.Equal("continue", f.btnDalej.Text)
        Assert.True(f.RadioButton2.Checked)
        Assert.Equal("PWS-W75", f.cmbNazwaS.Text)
        Assert.True(f.RadioButton4.Checked And f.chkFundam.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub RoofPanelWithOnePairWritesSi()
        Dim f = Otworz(0, "D", 1, 0)
        f.btnDalej.PerformClick()
        ' 0.5·1070²·2.3/1150 for lining 0.50.
        Assert.Equal("1144.9", Linia(9))
        Assert.Equal("PWD-W75", Linia(11))
        ' Continue writes 1 to PLYKon.txt, while back writes 0.
        Assert.Equal("1", Czytaj("PLYKon.txt"))
    End Sub

    <Fact>
    Public Sub WallPanelWithTwoPairsAndFoundationAddsBoth()
        Dim f = Otworz(0, "S", 2, 1)
        f.btnDalej.PerformClick()
        ' 0.5·(1070² + 350²)·2.3/1150 = 1267.4, plus 4·(2.3/3)·(5·1150/π)²/1150 for the foundation.
        Assert.Equal("10200.6", Linia(9))
        Assert.Equal("S", Linia(0))
        Assert.Equal("PWS-W75", Linia(11))
    End Sub

    <Fact>
    Public Sub BackWritesZeroAndKeepsPlyCfg()
        Dim f = Otworz(0, "D", 1, 0)
        Dim Przed = Czytaj("PLY.cfg")
        f.btnWroc.PerformClick()
        Assert.Equal("0", Czytaj("PLYKon.txt"))
        Assert.Equal(Przed, Czytaj("PLY.cfg"))
    End Sub

    <Theory>
    <InlineData("", "Puste pole - Przyjęto wartość ZERO")>
    <InlineData("abc", "Podany ciąg znaków nie tworzy liczby")>
    Public Sub EmptyOrWrongLiningWarnsAndTakesZero(Grubosc As String, Tekst As String)
        Dim f = Otworz(0, "D", 1, 0)
        Dim Teksty As New List(Of String)
        ' Four replies are queued, and each adds its message text to Teksty; this test checks only
        ' the first.
        Odpowiedz(Enumerable.Repeat(Komunikat(AddressOf Teksty.Add), 4).ToArray())
        f.cmbGrubo.Text = Grubosc
        f.btnDalej.PerformClick()
        Assert.StartsWith(Tekst, Teksty(0))
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        ' Lining 0 takes kv 1.9: 0.5·1070²·1.9/1150.
        Assert.Equal("945.8", Linia(9))
        Assert.Equal("0.00", Linia(10))
    End Sub

    <Fact>
    Public Sub EmptyOrWrongCountsWarnAndTakeZero()
        Dim f = Otworz(0, "S", 2, 1)
        Dim Teksty As New List(Of String)
        Odpowiedz(Enumerable.Repeat(Komunikat(AddressOf Teksty.Add), 4).ToArray())
        f.TextBox2.Text = ""
        f.TextBox4.Text = "abc"
        f.TextBox5.Text = ""
        f.btnDalej.PerformClick()
        Assert.Equal(4, Teksty.Count)
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        ' With ck2 and nf both zero, the 350² and foundation terms drop out, so Si falls back to
        ' the one-pair value 1144.9.
        Assert.Equal({"0,Ile_plat", "0,ck2", "0,nf", "1144.9"}, {Linia(4), Linia(7), Linia(8), Linia(9)})
    End Sub
End Class
