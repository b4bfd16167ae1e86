Imports Xunit
Imports DP6

''' <summary>
''' DP6 main window DP7_Dane: start, language flags, choices, input check and the three searches
''' through the calculation engine's stand-in.
''' </summary>
Public Class DaneTesty
    ''' <summary>
    ''' Span is always 6.000; only language, section type, system, Qd and cover vary between tests.
    ''' </summary>
    Public Shared Function Otworz(Jezyk As Integer, TypProf As Integer, Uklad As Integer, Qd As String,
                                  Optional Pokrycie As Integer = 1) As DP7_Dane
        ZapiszCfg(Jezyk, TypProf, Uklad, "6.000", Qd, Pokrycie:=Pokrycie)
        ' As at a real start, the sheet dialog is new: its fastening choice sets Szycie again; and
        ' so is the purlin dialog, with no thickness list yet.
        Global.DP6.My.MyProject.Forms.JALLETOR_Tarcza = Nothing
        Global.DP6.My.MyProject.Forms.DP6_Wybplatwio = Nothing
        ' Show returns at once, unlike ShowDialog, so the test keeps running and its PerformClick
        ' calls run the form's handlers on this thread.
        Dim f As New DP7_Dane
        f.Show()
        Return f
    End Function

    Public Shared Sub Kliknij(c As Control)
        ' OnClick is protected, so reflection calls it to raise Click on controls such as the flag
        ' PictureBox, which offer no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Shared Function Rekordy() As String()
        ' Empty entries are dropped, so index 0 is the count line in search modes 1 and 2 and the
        ' single record in mode 3.
        Return Czytaj("DP_ZGI.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub StartShowsConfiguredLanguageAndFlagRelabels()
        Dim f = Otworz(0, 11, 1, "2.000")
        Assert.Equal("DOBÓR PŁATWI", f.lblTytul.Text)
        Assert.Equal("Szukaj najlżejszej płatwi", f.btnSzukaj1.Text)
        Assert.Equal("Hala A", f.TextBox1.Text)
        ' PictureBox2 sets Jezyk to 1, and the open form relabels itself without being reopened.
        Kliknij(f.PictureBox2)
        Assert.Equal(1, DP6_Module.Jezyk)
        Assert.Equal("Find the lightest purlin", f.btnSzukaj1.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SteelChoiceIsMarked()
        Dim f = Otworz(0, 11, 1, "2.000")
        ' The cfg line "1 0 0 Trzy_stale" selects S350 alone, so only chkS350 starts yellow.
        Assert.Equal(Color.Yellow, f.chkS350.BackColor)
        Assert.Equal(f.grbStal.BackColor, f.chkS390.BackColor)
        f.chkS390.Checked = True
        f.chkS350.Checked = False
        Assert.Equal(Color.Yellow, f.chkS390.BackColor)
        Assert.Equal(f.grbStal.BackColor, f.chkS350.BackColor)
        Assert.Equal({0, 1}, DP6_Module.StalWyb.Take(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub SectionButtonsRemapTheSystem()
        Dim f = Otworz(0, 11, 10, "2.000")
        ' Button.PerformClick acts only on a button that can be selected, which needs it visible,
        ' so the tab is selected first.
        f.TabControl1.SelectedTab = f.TabPage2
        f.btnU.PerformClick()
        Assert.Equal(20, DP6_Module.TypProf)
        ' System 10 is not offered for U sections: it becomes 3 and its radio button is hidden.
        Assert.Equal(3, DP6_Module.Uklad)
        Assert.False(f.rbtUklad10.Visible)
        f.btnZ.PerformClick()
        ' Going back to Z does not restore 10; the system becomes 14.
        Assert.Equal(14, DP6_Module.Uklad)
        Assert.True(f.rbtUklad14.Checked)
        Kliknij(f.rbtUklad5)
        f.btnC.PerformClick()
        Assert.Equal(1, DP6_Module.Uklad)
        Assert.True(f.rbtUklad1.Checked)
        f.Close()
    End Sub

    <Theory>
    <InlineData("txbN", "4.0", "Siła N poza dopuszczalnym zakresem 5.0 ..10.0 kN")>
    <InlineData("txbQd", "2,x", "Zły znak dziesiętny lub litera zamiast cyfry")>
    Public Sub InputMistakeStopsWithItsMessage(Pole As String, Wartosc As String, Tekst As String)
        Dim f = Otworz(0, 11, 1, "2.000")
        ' The engine input is deleted first, so its absence at the end shows that the rejected
        ' value stopped the search before JALLETOR_Zg.cfg was written.
        IO.File.Delete(IO.Path.Combine(Folder, "JALLETOR_Zg.cfg"))
        ' The text box is reached through the private field VB keeps behind a WithEvents control,
        ' named with a leading underscore, so InlineData can pick it by name.
        DirectCast(f.GetType().GetField("_" & Pole, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), TextBox).Text = Wartosc
        Dim Teksty As New List(Of String)
        Odpowiedz(Komunikat(AddressOf Teksty.Add))
        f.btnSzukaj1.PerformClick()
        Assert.Equal({Tekst}, Teksty)
        Assert.False(DP6_Module.Kontynuacja)
        Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "JALLETOR_Zg.cfg")))
        f.Close()
    End Sub

    <Fact>
    Public Sub LightestPurlinFollowsTheLoad()
        Dim Nazwy As New List(Of String)
        For Each Obc In {"2.000", "6.000"}
            Dim f = Otworz(0, 11, 1, Obc)
            ' Odpowiedz is set up before the click because the search blocks in a modal loop until
            ' the results window is left.
            Odpowiedz(Wroc)
            f.btnSzukaj1.PerformClick()
            ' The cfg line holds the load, padding and the label Qd, then a CR, so the anchored
            ' pattern checks that this run's Qd reached the engine.
            Assert.Matches("(?m)^" & Obc & " +Qd\r$", Czytaj("JALLETOR_Zg.cfg"))
            Assert.Equal("1", Rekordy()(0))
            Nazwy.Add(Rekordy()(1).Split(","c)(0))
            f.Close()
        Next
        ' A load three times larger must select a different purlin.
        Assert.NotEqual(Nazwy(0), Nazwy(1))
    End Sub

    <Fact>
    Public Sub AllPurlinsSearchListsPassingPurlinsLightestFirst()
        Dim f = Otworz(0, 20, 1, "2.000")
        Odpowiedz(Wroc)
        f.btnSzukaj2.PerformClick()
        Dim r = Rekordy()
        Assert.Equal(r.Length - 1, CInt(r(0)))
        Assert.InRange(r.Length - 1, 2, 35)
        ' Weight is the second field and is written with a decimal point, hence the invariant
        ' culture.
        Dim Wagi = r.Skip(1).Select(Function(x) Double.Parse(x.Split(","c)(1), Globalization.CultureInfo.InvariantCulture)).ToList()
        Assert.Equal(Wagi.OrderBy(Function(x) x), Wagi)
        Assert.All(r.Skip(1), Sub(x) Assert.StartsWith("""U", x))
        f.Close()
    End Sub

    <Fact>
    Public Sub ChosenPurlinDialogStoresRestoresAndCancels()
        Dim f = Otworz(0, 11, 10, "2.000")
        Dim Wybor As String = ""
        Odpowiedz(Na(Of DP6_Wybplatwio)(Sub(d)
                                           Wybor = d.cmbPlatwie.Text & " " & d.cmbGrubosci.Text
                                           d.cmbPlatwie.SelectedIndex = 2
                                           d.cmbGrubosci.SelectedIndex = 2
                                           d.btnDalej.PerformClick()
                                       End Sub), Wroc)
        f.btnWybrana.PerformClick()
        ' JALLETOR.cfg holds profile 2 and thickness 1.
        Assert.Equal("Z200x53/48 1.50 (2.50)", Wybor)
        Assert.Equal("Z200x53/48x2.00 (3.00)", DP6_Module.Wybr_platew_naz)
        ' Weight of Z200x53/48 at the pair's first thickness, 2.00 mm:
        ' 2·(200 + 53 + 48 + 40) mm² · 78.5 kN/m³.
        Assert.Matches("^0\.05353\d*,.*,""Z200x53/48x2\.00"",", Rekordy()(0))
        ' This copy shows that backing out of the dialog does not run a new search.
        Dim Przed = Czytaj("DP_ZGI.txt")
        Odpowiedz(Na(Of DP6_Wybplatwio)(Sub(d)
                                           Wybor = d.cmbPlatwie.Text & " " & d.cmbGrubosci.Text
                                           d.btnWroc.PerformClick()
                                       End Sub))
        f.btnWybrana.PerformClick()
        ' When reopened, the dialog shows the choice last continued with, not the one in the
        ' original cfg.
        Assert.Equal("Z200x53/48 2.00 (3.00)", Wybor)
        Assert.False(DP6_Module.Kontynuacja)
        Assert.Equal(Przed, Czytaj("DP_ZGI.txt"))
        f.Close()
    End Sub
End Class
