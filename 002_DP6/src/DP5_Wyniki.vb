''' <summary>
''' Results window that writes the report records through kan, runs W98_prt.exe on them through
''' W_KK.txt, and shows the $a2.emf page it leaves in PictureBox2. Toolbar actions change shared
''' settings, run ZETGDPP.exe again through Jeszcze_raz and redraw. Every external program is
''' started with Shell and Wait set to True, so the UI thread blocks until the program exits or its
''' timeout passes. All data passes to and from these programs as text files in
''' Application.StartupPath.
''' </summary>
Public Class DP5_Wyniki
    ''' <summary>
    ''' Stream for the page image: each refresh opens $a2.emf for reading, hands it to
    ''' Image.FromStream and closes it in the same method, so it is not left open between calls.
    ''' </summary>
    Dim fs As System.IO.FileStream
#Region "Zmienne"
    ''' <summary>
    ''' Ile_rek is the record count read from DP_ZGI.txt when Szuka is 1 or 2. KontynPL is the flag
    ''' read from PLYKon.txt; 0 turns the wool section off.
    ''' </summary>
    Dim Ile_Dane, Ile_rek, KontynPL As Integer
    ''' <summary>
    ''' Zspec(i) keeps the footnote code 1 to 4 chosen for record i when its Lrob is negative.
    ''' Entries are never reset, so a code set during one rebuild is still present during the next.
    ''' </summary>
    Dim Zspec(35) As Integer
    Dim Wyniki2(13), Wyniki3(13), Dane(12), Wyniki(13), Wynikidod(13) As String
    ''' <summary>
    ''' Per-record values from DP_ZGI.txt, filled from index 1 with index 0 unused. Ile_rek must
    ''' therefore not exceed 35, or the reads run past the arrays.
    ''' </summary>
    Dim Ciezar(35), W1(35), W2(35), W3(35), W4(35), Lrob(35) As Single
    ''' <summary>
    ''' Zapis_JALLETOR_dlaW98 reads each record's last field into Lrob1, which the footnote matching
    ''' and footnote text use, so the first report's footnotes name the records just read.
    ''' </summary>
    Dim Nazwa_rob(35), Stal(35), Lrob1(35), Zspec1(35), Lrob1S(35), robS(35) As String
#End Region
    ''' <summary>
    ''' Removes one bracing. Userteznik records the -1 so tbWroc_Click can undo it. Both bracing
    ''' buttons end disabled, so only one change is possible per opening of the window. Jeszcze_raz
    ''' then recomputes and redraws with the new Teznik.
    ''' </summary>
    Private Sub tbUsun_T_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbUsun_T.Click
        Teznik = Teznik - 1
        Userteznik = -1
        tbUsun_T.Enabled = False
        Jeszcze_raz()
        tbDodaj_T.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of tbUsun_T_Click. Example: Teznik 2 becomes 3 with Userteznik 1, and pressing Back
    ''' later computes 3 - 1 = 2, which restores the starting count.
    ''' </summary>
    Private Sub tbDodaj_T_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbDodaj_T.Click
        Teznik = Teznik + 1
        Userteznik = 1
        tbUsun_T.Enabled = False
        Jeszcze_raz()
        tbDodaj_T.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs PLYTAR2.exe and waits with no timeout. It then marks the wool addition for the next
    ''' report and clears the PIR one, so at most one of Dopisanie_Welny and Dopisanie_PIR follows.
    ''' Whether the wool block really appears is decided later in Zapis_JALLETOR_dlaW98 by PLYKon.txt.
    ''' </summary>
    Private Sub tbWelna_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbWelna.Click
        ToolStrip1.Capture = False
        Shell(Chr(34) + IO.Path.Combine(Application.StartupPath, "PLYTAR2.exe") + Chr(34), AppWinStyle.NormalFocus, True)
        Oblicz_Weln = True
        Oblicz_PIR = False
        Jeszcze_raz()
    End Sub

    ''' <summary>
    ''' Exchanges data with DraroFen.exe through PIRtryb.txt. The file gets 1 on its first line, then
    ''' Qd, qL200 and N, then Uklad, the formatted L, and TypProf with Wybr_platew and Wybr_t. After
    ''' the program exits, the flag it writes to PLYKon.txt (1 continue, 0 back) is read back.
    ''' </summary>
    Private Sub tbPIR_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbPIR.Click
        Dim Flaga As Integer
        FileOpen(2, Application.StartupPath + "\PIRtryb.txt", OpenMode.Output)
        Print(2, 1 & vbNewLine)
        Print(2, NaszFor(Qd, "##0.00") + ", " + NaszFor(qL200, "##0.00") + ", " + NaszFor(N, "##0.00") + vbNewLine)
        ' Both labels here are literal text written into the file, not values.
        Print(2, Uklad & ", " & "Nr_schem_stat" & vbNewLine)
        Print(2, NaszFor(L, "##0.000") & " ,Rozp/=" & vbNewLine)
        Print(2, TypProf & ", " & Wybr_platew & ", " & Wybr_t & vbNewLine)
        Print(2, " " & vbNewLine)
        FileClose(2)

        ' Without a timeout, Shell waits until DraroFen.exe exits, so the read below happens only
        ' after the program is done. The path is joined with the system's separator, and passes no
        ' argument, so that the program starts and runs from, and writes its files into, this
        ' application folder.
        ToolStrip1.Capture = False
        Shell(Chr(34) + IO.Path.Combine(Application.StartupPath, "DraroFen.exe") + Chr(34), AppWinStyle.NormalFocus, True)

        FileOpen(2, Application.StartupPath + "\PLYKon.txt", OpenMode.Input)
        Input(2, Flaga)
        FileClose(2)
        ' Flag 0 cancels: Oblicz_Weln and Oblicz_PIR keep their previous values and nothing is
        ' recomputed.
        If Flaga = 0 Then Exit Sub
        Oblicz_Weln = False
        Oblicz_PIR = True
        Jeszcze_raz()
    End Sub

    ''' <summary>
    ''' Recomputes only when Kontynuacja is True after the lap dialog closes. As far as this handler
    ''' is concerned, that flag is the dialog's only result.
    ''' </summary>
    Private Sub tbZaklad_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbZaklad.Click
        DP5_Zaklad.ShowDialog()
        If Kontynuacja = False Then Exit Sub
        Jeszcze_raz()
    End Sub

    ''' <summary>
    ''' Same pattern for the sheet decking dialog. Oblicz_Tar, which controls Dopisanie_Tar, is not
    ''' changed here.
    ''' </summary>
    Private Sub tbBlacha_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbBlacha.Click
        JALLETOR_Tarcza.ShowDialog()
        If Kontynuacja = False Then Exit Sub
        Jeszcze_raz()
    End Sub

    ''' <summary>
    ''' Exit leaves Kontynuacja False, while tbWroc_Click sets it True. That flag is the only
    ''' difference between the two ways of closing the window.
    ''' </summary>
    Private Sub tbExit_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbExit.Click
        Kontynuacja = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the report, renders it and shows the page. It then sets the caption and decides which
    ''' toolbar actions are allowed. Finally it rereads DP_ZGI.txt into this window's arrays and
    ''' runs W98_prt.exe once more with mode 3 in W_KK.txt.
    ''' </summary>
    Private Sub DP5_Wyniki_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The scroll range comes from the control sizes. With the designer sizes (toolbar 45,
        ' PictureBox2 1400, PictureBox1 475), Minimum is -45 and Maximum is 925.
        ' VScrollBar1_ValueChanged turns these into PictureBox2.Top values of 45 and -925. The bar
        ' is placed just right of PictureBox2.
        VScrollBar1.Minimum = 0 - ToolStrip1.Height
        VScrollBar1.Maximum = PictureBox2.Height - PictureBox1.Height
        VScrollBar1.Left = PictureBox2.Left + PictureBox2.Width

        ' The report must be written before W98_prt.exe runs, because the W_KK.txt written next
        ' gives that program the paths of JALLETOR.wyd and JALLETOR1.wyd.
        Zapis_JALLETOR_dlaW98()

        VScrollBar1.Minimum = 0 - ToolStrip1.Height
        VScrollBar1.Maximum = PictureBox2.Height - PictureBox1.Height
        VScrollBar1.Left = PictureBox2.Location.X + PictureBox2.Size.Width
        ' W_KK.txt is the single argument of W98_prt.exe. Its first line holds a mode number and
        ' three more values, followed by one line for each of the two report paths. The run with
        ' mode -20 has to finish before $a2.emf is opened below.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "-20, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)

        ' With Wait True and a 10000 ms timeout, Shell returns 0 if the program ended in time and
        ' its process ID otherwise. The next line opens $a2.emf in either case.
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)

        ' $a2.emf must exist at this point, or the FileStream constructor throws
        ' FileNotFoundException.
        fs = New System.IO.FileStream(Application.StartupPath + "\$a2.emf", IO.FileMode.Open, IO.FileAccess.Read)
        PictureBox2.Image = Image.FromStream(fs)
        fs.Close()
        ' Caption by Jezyk. A value outside 0 to 3 keeps the designer text.
        Select Case Jezyk
            Case 0
                Me.Text = "Wyniki"
            Case 1
                Me.Text = "Results"
            Case 2
                Me.Text = "Результаты"
            Case 3
                Me.Text = "Eredmenyek"
        End Select
        ' Bracing buttons start enabled. Removal is disabled when Teznik is 0, and both are
        ' disabled unless Szuka is 3.
        tbDodaj_T.Enabled = True
        tbUsun_T.Enabled = True
        If Teznik = 0 Then tbUsun_T.Enabled = False
        If Szuka <> 3 Then
            tbUsun_T.Enabled = False
            tbDodaj_T.Enabled = False
        End If
        tbZaklad.Enabled = False
        ' Laps can be edited only for TypProf below 19 with Szuka 3 and Uklad above 4.
        ' Zapis_JALLETOR_dlaW98 uses the same conditions for its lap block, except that it also stops
        ' at Uklad 14.
        If TypProf < 19 And Szuka = 3 And Uklad > 4 Then tbZaklad.Enabled = True
        tbBlacha.Enabled = False
        tbWelna.Enabled = False
        tbPIR.Enabled = False
        ' These flags are cleared after the first report has been built. Every later rebuild from
        ' this window therefore starts without the sheet, wool or PIR block until a toolbar action
        ' sets one.
        Oblicz_Tar = False
        Oblicz_Weln = False
        Oblicz_PIR = False
        ' Sheet decking is offered only when neither iWelna nor iDraroFen is 1. Each of those flags
        ' enables its own button.
        If Szuka = 3 Then
            If iWelna = 0 And iDraroFen = 0 Then tbBlacha.Enabled = True
            If iWelna = 1 Then tbWelna.Enabled = True
            If iDraroFen = 1 Then tbPIR.Enabled = True
        End If
        ' Second read of DP_ZGI.txt, in the same field order as in Zapis_JALLETOR_dlaW98. Here the last
        ' field goes into Lrob1 and the optional value into SztywPlus, and no name is passed
        ' through Popraw_nazwe.
        FileOpen(1, Application.StartupPath + "\DP_ZGI.txt", OpenMode.Input)
        Select Case Szuka
            ' Szuka 1: a count, then at most one record of nine fields. Szuka 2: the nine fields
            ' repeated Ile_rek times. Szuka 3: no count, seven record fields, then Sztyw_ta, plus
            ' one trailing value when Uklad is 9 to 11.
            Case 1
                Input(1, Ile_rek)
                If Ile_rek > 0 Then
                    Input(1, Nazwa_rob(1))
                    Input(1, Ciezar(1))
                    Input(1, Stal(1))
                    Input(1, W1(1))
                    Input(1, W2(1))
                    Input(1, W3(1))
                    Input(1, W4(1))
                    Input(1, Lrob(1))
                    Input(1, Lrob1(1))
                End If
            Case 2
                Input(1, Ile_rek)
                If Ile_rek > 0 Then
                    For i = 1 To Ile_rek
                        Input(1, Nazwa_rob(i))
                        Input(1, Ciezar(i))
                        Input(1, Stal(i))
                        Input(1, W1(i))
                        Input(1, W2(i))
                        Input(1, W3(i))
                        Input(1, W4(i))
                        Input(1, Lrob(i))
                        Input(1, Lrob1(i))
                    Next
                End If
            Case 3
                Input(1, Ciezar(1))
                Input(1, W1(1))
                Input(1, W2(1))
                Input(1, W3(1))
                Input(1, W4(1))
                Input(1, Lrob(1))
                Input(1, Lrob1(1))
                Input(1, Sztyw_ta)
                If Uklad > 8 And Uklad < 12 Then Input(1, SztywPlus)
        End Select
        FileClose(1)

        ' After every render the code rewrites W_KK.txt with mode 3 and runs W98_prt.exe again.
        ' The file is left holding this mode, and the first run in tbEMF_Click uses it.
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "3, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)

        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
    End Sub
    ''' <summary>
    ''' Appends the PIR block from PIR.cfg, read in the fixed order Teznik1, Sztyw_ta1, Stal1,
    ''' Czesc_PIR, S1. Only Sztyw_ta1, Czesc_PIR and S1 are printed. Akty advances by 4.3, 4.3 and
    ''' 1, so the next block starts 9.6 lower.
    ''' </summary>
    Private Sub Dopisanie_PIR()
        Dim Teznik1, Stal1 As Integer
        Dim Sztyw_ta1, S1 As Single
        Dim Czesc_PIR As String = " "
        FileOpen(2, Application.StartupPath + "\PIR.cfg", OpenMode.Input)
        Input(2, Teznik1)
        Input(2, Sztyw_ta1)
        Input(2, Stal1)
        Input(2, Czesc_PIR)
        Input(2, S1)
        FileClose(2)
        ' Same language record as at the start of the report: "8, 1" only when Jezyk is 2,
        ' otherwise "8, 0".
        If Jezyk = 2 Then kan.WriteLine("8, 1") Else kan.WriteLine("8, 0")
        Akty += 4.3
        kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(40) + " " + Czesc_PIR + "    t")
        IndexL("wewn")
        ' This record reuses the Akty of the heading record, so the "= ... mm" text shares the
        ' heading's row position.
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine("= " + NaszFor(Sztyw_ta1, "#0.00") + " mm")
        Akty += 4.3
        Dim TextOdp0 As String = Msgtxt(41) + " " + Format$(S1, "######.0") + " kN"
        ' S1 from PIR.cfg is compared with Sztyw_ta from DP_ZGI.txt, not with Sztyw_ta1. Below it,
        ' the line gets Msgtxt(42) and 4 in the fourth record field; otherwise it gets Msgtxt(43)
        ' and 1. Example: S1 = 120.0 with Sztyw_ta = 150.0 takes the first branch.
        Select Case S1
            Case Is < Sztyw_ta
                TextOdp0 += " (" + Msgtxt(42) + ")"
                kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",4,1.7,3.5,1.,0.,0,0,0,400,5")
            Case Else
                TextOdp0 += " (" + Msgtxt(43) + ")"
                kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        End Select
        kan.WriteLine(TextOdp0)
        Akty += 1
    End Sub
    ''' <summary>
    ''' Appends the sheet decking block from shared values. Rows step Akty by 4 and then by 4.4. It
    ''' runs only when Oblicz_Tar is True.
    ''' </summary>
    Private Sub Dopisanie_Tar()
        Dim TextOdp0 As String
        If Jezyk = 2 Then kan.WriteLine("8, 1") Else kan.WriteLine("8, 0")
        Akty += 4
        kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(40) + " (" + Ident + "):")
        Akty += 4.4
        kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' broof and abl are divided by 1000 and printed with three decimals, so broof 6000 gives
        ' "6.000 m".
        kan.WriteLine(Msgtxt(44) + " " + Format$(broof / 1000, "##0.000") + " m     " + Msgtxt(2) + " " + Format$(abl / 1000, "##0.000") + " m")
        Akty += 4.4
        kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(45) + " " + Format$(hbl, "###0.0") + " mm,  " + Msgtxt(46) + " " + Format$(tbl, "#0.00") + " mm")
        Akty += 4.4
        kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' Szycie above 0.25 selects Msgtxt(48); 0.25 itself and anything below selects Msgtxt(47).
        Select Case Szycie
            Case Is > 0.25
                kan.WriteLine(Msgtxt(48))
            Case Else
                kan.WriteLine(Msgtxt(47))
        End Select
        Akty += 4.4

        TextOdp0 = Msgtxt(41) + " " + Format$(S, "######.0") + " kN"
        ' Same split as in the PIR block: S below Sztyw_ta gives Msgtxt(42) and field value 4.
        ' Unlike the other two blocks, Akty is not advanced after this last row.
        Select Case S
            Case Is < Sztyw_ta
                TextOdp0 += " (" + Msgtxt(42) + ")"
                kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",4,1.7,3.5,1.,0.,0,0,0,400,5")
            Case Else
                TextOdp0 += " (" + Msgtxt(43) + ")"
                kan.WriteLine("3,10.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        End Select
        kan.WriteLine(TextOdp0)
    End Sub
    ''' <summary>
    ''' Appends the wool block from PLY.cfg. The file holds a first field, two skipped lines, then
    ''' values mostly separated by label fields that are read into L1 and dropped. The method also
    ''' assigns the shared S, so any later reader of S sees the value from this file.
    ''' </summary>
    Private Sub Dopisanie_Welny()
        Dim Stal1, Iwarb, Stat1, Ciag, Akcept As Integer
        Dim L1, Ciag1, Czesc_PIR As String
        Dim X(2) As Single
        Dim i As Integer
        Dim ds As Single
        FileOpen(2, Application.StartupPath + "\PLY.cfg", OpenMode.Input)
        ' Only the exact value "S" in Ciag1 enables the Ciag and Akcept rows further down.
        Input(2, Ciag1)
        ' The two LineInput calls skip whole lines after the first field.
        For i = 1 To 2
            L1 = LineInput(2)
        Next
        Input(2, Stal1)
        Input(2, L1)
        Input(2, Iwarb)
        Input(2, L1)
        Input(2, Stat1)
        Input(2, L1)
        Input(2, Ciag)
        Input(2, L1)
        Input(2, X(2))
        Input(2, L1)
        Input(2, Akcept)
        Input(2, L1)
        ' S comes from the second of these two text fields and ds from the field right after it,
        ' each converted by CzytajSng.
        Input(2, L1)
        S = CzytajSng(L1)
        Input(2, L1)
        ds = CzytajSng(L1)
        Input(2, Czesc_PIR)
        FileClose(2)
        If Jezyk = 2 Then kan.WriteLine("8, 1") Else kan.WriteLine("8, 0")
        Akty += 4.3
        kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(40) + " " + Czesc_PIR + ":")
        kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' The 1150 mm figure is a literal in this text, not a value read from PLY.cfg.
        kan.WriteLine("         " + Msgtxt(49) + " 1150 mm.")
        Akty += 4.3
        kan.WriteLine("3,8.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(50) + ": " + Format$(ds, "###0.0") + " mm.")
        Akty += 4.3
        kan.WriteLine("3,8.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' Stat1 of 1 or 2 picks the text. Any other value leaves L1 holding the last text read
        ' into it, the ds field, which is then printed as it stands.
        Select Case Stat1
            Case 1
                L1 = Msgtxt(51)
            Case 2
                ' X(2) is truncated with Int before formatting, so 2450.8 prints as 2450.
                L1 = Msgtxt(52) + " " + Format$(Int(X(2)), "####0") + " mm)"
        End Select
        kan.WriteLine(L1)
        Akty += 4.3
        ' When Ciag1 is "S": Ciag 0 picks Msgtxt(53). Otherwise the Akcept count is placed between
        ' Msgtxt(54) and Msgtxt(55) when it is 1, or Msgtxt(56) for any other count. The Stal1 and
        ' Iwarb row reuses this row's Akty and appears only when Ciag is exactly 1.
        If Ciag1 = "S" Then
            If Ciag = 0 Then
                L1 = Msgtxt(53)
            Else
                If Akcept = 1 Then
                    L1 = Msgtxt(54) + Format$(Akcept, "##0") + Msgtxt(55) + ". "
                Else
                    L1 = Msgtxt(54) + Format$(Akcept, "##0") + Msgtxt(56) + ". "
                End If
            End If
            kan.WriteLine("3,8.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(L1)
            If Ciag = 1 Then
                kan.WriteLine("3,," + NaszFor(Akty, "##0.0") + ",1,1.5,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(57) + " " + Format$(Stal1, "##0") + " " + Msgtxt(58) + " " + Msgtxt(59) + Format$(Iwarb, "##0"))
            End If
        End If
        Akty += 4.3
        L1 = Msgtxt(41) + " " + Format$(S, "######.0") + " kN"
        ' Same comparison as in the other blocks, using the S just read from PLY.cfg.
        Select Case S
            Case Is < Sztyw_ta
                L1 += " (" + Msgtxt(42) + ")"
                kan.WriteLine("3,8.," + NaszFor(Akty, "##0.0") + ",4,1.7,3.5,1.,0.,0,0,0,400,5")
            Case Else
                L1 += " (" + Msgtxt(43) + ")"
                kan.WriteLine("3,8.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
        End Select
        kan.WriteLine(L1)
        Akty += 1
    End Sub
    ''' <summary>
    ''' Recomputes after a setting changes. It saves the settings and runs ZETGDPP.exe with the
    ''' argument KK, waiting with no timeout. Unless DP_ZGI.txt then starts with a negative value,
    ''' it rebuilds the report and refreshes the page in the same steps as the Load handler.
    ''' </summary>
    Private Sub Jeszcze_raz()
        ' Both saves run before ZETGDPP.exe is started, so what they write is in place when it
        ' runs.
        Zapisz_cfg()
        Zapisz_dlaMG(1)
        Shell(Chr(34) & Application.StartupPath & "\ZETGDPP.exe" & Chr(34) & Chr(32) & Chr(34) & "KK" & Chr(34), vbHide, True)
        Beep()
        FileOpen(1, Application.StartupPath + "\DP_ZGI.txt", OpenMode.Input)
        Input(1, liczbaMG)
        FileClose(1)
        ' A negative first value stops the refresh here. The old page stays on screen, and the
        ' bracing buttons the caller has disabled stay disabled.
        If liczbaMG < 0 Then Exit Sub
        ' From here on the steps repeat the Load handler: rebuild, render with mode -20, load
        ' $a2.emf, then leave W_KK.txt at mode 3.
        Zapis_JALLETOR_dlaW98()
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "-20, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
        fs = New System.IO.FileStream(Application.StartupPath + "\$a2.emf", IO.FileMode.Open, IO.FileAccess.Read)
        PictureBox2.Image = Image.FromStream(fs)
        fs.Close()

        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "3, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)

    End Sub
    ''' <summary>
    ''' Rewrites a section name in place. It inserts "+" after the first character, then reads three
    ''' characters at index 2 as Wysokosc and four at index 6 as Sciana. Example: "X200x2.50"
    ''' becomes "X+200x2.50" with Wysokosc "200" and Sciana "2.50". TypProf 32 then gives
    ''' "X+200x71x2.50", and TypProf 31 gives "X+200x2.50x70:". The original name needs at least
    ''' nine characters, or Substring throws.
    ''' </summary>
    Private Sub Popraw_nazwe(ByRef robS)
        Dim Wysokosc, Sciana, Wstawka As String
        Wysokosc = ""
        Sciana = ""
        Wstawka = ""
        ' robS has no declared type, so these String calls are bound late, at run time.
        robS = robS.Insert(1, "+")
        Wysokosc = robS.Substring(2, 3)
        Sciana = robS.Substring(6, 4)
        ' TypProf 23 matches no case here, so only the "+" is inserted.
        Select Case TypProf
            Case 31
                Wstawka = "x70:"
                robS = robS.insert(10, Wstawka)
            Case 32
                ' An unmatched Wysokosc or Sciana leaves Wstawka empty, so only "x" is inserted at
                ' index 6.
                Select Case Wysokosc
                    Case "200"
                        Select Case Sciana
                            Case "1.50", "2.00"
                                Wstawka = "70"
                            Case "2.50"
                                Wstawka = "71"
                            Case "3.00"
                                Wstawka = "73"
                            Case "3.50"
                                Wstawka = "76"
                        End Select
                    Case "230"
                        Select Case Sciana
                            Case "1.50"
                                Wstawka = "81"
                            Case "2.00"
                                Wstawka = "83"
                            Case "2.50"
                                Wstawka = "70"
                            Case "3.00"
                                Wstawka = "74"
                            Case "3.50"
                                Wstawka = "75"
                        End Select
                    Case "260"
                        Select Case Sciana
                            Case "2.50"
                                Wstawka = "70"
                            Case "3.00"
                                Wstawka = "72"
                            Case "3.50"
                                Wstawka = "74"
                        End Select
                    Case "300", "350"
                        Select Case Sciana
                            Case "2.50"
                                Wstawka = "74"
                            Case "3.00"
                                Wstawka = "76"
                            Case "3.50"
                                Wstawka = "78"
                        End Select
                End Select
                robS = robS.insert(6, Wstawka + "x")
        End Select
    End Sub

    ''' <summary>
    ''' Writes the input-data block at fixed rows from 46.9 to 75.1, each 4.7 below the last. It
    ''' then sets Akty to 80 as an absolute value, whatever it was before.
    ''' </summary>
    Private Sub Rep_danych()
        kan.WriteLine("3,5.,46.9,1,3.0,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine("L = " + Format$(L, "##0.000") + " m")
        kan.WriteLine("3,60.,46.9,1,1.7,3.5,1.,0.,0,0,0,400,5")
        ' Exactly one of these texts appears, except when iWelna and iDraroFen are both 1, in which
        ' case both are written.
        If iWelna = 0 And iDraroFen = 0 Then kan.WriteLine(Msgtxt(36))
        If iWelna = 1 Then kan.WriteLine(Msgtxt(37))
        If iDraroFen = 1 Then kan.WriteLine(Msgtxt(39))
        kan.WriteLine("3,5.,51.6,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(3) + ": ")
        kan.WriteLine("3,5.,56.3,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(4) + " Q")
        IndexL("d")
        kan.WriteLine("3,,@-1,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format$(Qd, "##0.000") + " kN/m")
        kan.WriteLine("3,5.,61.0,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(5) + " Q")
        IndexL("dN")
        kan.WriteLine("3,,@-1,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" = " + Format$(QdN, "##0.000") + " kN/m")
        kan.WriteLine("3,,,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine("   N = " + Format$(N, "##0.000") + " kN")
        kan.WriteLine("3,5.,65.7,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(6) + " w = " + Format$(W, "##0.000") + " kN/m")
        kan.WriteLine("3,5.,70.4,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(7) + " q = " + Format$(qL200, "##0.000") + " kN/m")
        kan.WriteLine("3,5.,75.1,1,1.7,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(24))
        Akty = 80
    End Sub
    ''' <summary>
    ''' Builds the whole report: reads DP_ZGI.txt, writes the header through Glowka, and loads the
    ''' dictionary into Msgtxt. It then writes the pictures, the input data, the section list for
    ''' the current Szuka, the S &gt;= Sztyw_ta line and laps for Szuka 3, the optional decking
    ''' blocks, and the footer. Akty carries the running row position between these steps and into
    ''' the helper methods.
    ''' </summary>
    Private Sub Zapis_JALLETOR_dlaW98()
        Dim AktyZ, deltas, tplus As Single
        Dim Ciag, Rysunek, X, ds As String
        Dim i As Integer = 0
        FileOpen(1, Application.StartupPath + "\DP_ZGI.txt", OpenMode.Input)
        Select Case Szuka
            Case 1
                Input(1, Ile_rek)
                If Ile_rek > 0 Then
                    Input(1, Nazwa_rob(1))
                    Input(1, Ciezar(1))
                    Input(1, Stal(1))
                    ' For TypProf 23, 31 and 32 the name is rewritten by Popraw_nazwe right after
                    ' it is read, so the report prints the changed form.
                    If TypProf = 23 Then Popraw_nazwe(Nazwa_rob(1))
                    If TypProf = 31 Then Popraw_nazwe(Nazwa_rob(1))
                    If TypProf = 32 Then Popraw_nazwe(Nazwa_rob(1))
                    Input(1, W1(1))
                    Input(1, W2(1))
                    Input(1, W3(1))
                    Input(1, W4(1))
                    Input(1, Lrob(1))
                    Input(1, Lrob1(1))
                End If
            Case 2
                Input(1, Ile_rek)
                If Ile_rek > 0 Then
                    For i = 1 To Ile_rek
                        Input(1, Nazwa_rob(i))
                        Input(1, Ciezar(i))
                        Input(1, Stal(i))
                        If TypProf = 23 Then Popraw_nazwe(Nazwa_rob(i))
                        If TypProf = 31 Then Popraw_nazwe(Nazwa_rob(i))
                        If TypProf = 32 Then Popraw_nazwe(Nazwa_rob(i))
                        Input(1, W1(i))
                        Input(1, W2(i))
                        Input(1, W3(i))
                        Input(1, W4(i))
                        Input(1, Lrob(i))
                        Input(1, Lrob1(i))
                    Next
                End If
            Case 3
                Input(1, Ciezar(1))
                Input(1, W1(1))
                Input(1, W2(1))
                Input(1, W3(1))
                Input(1, W4(1))
                Input(1, Lrob(1))
                Input(1, Lrob1(1))
                Input(1, Sztyw_ta)
                ' For Uklad 9 to 11 the extra value goes into the local deltas, which is printed
                ' later on the t+ line.
                If Uklad > 8 And Uklad < 12 Then Input(1, deltas)
        End Select
        FileClose(1)

        Glowka()

        If Jezyk = 2 Then kan.WriteLine("8, 1") Else kan.WriteLine("8, 0")
        ' Jezyk must be 0 to 3, since only these cases set a dictionary file name.
        Select Case Jezyk
            Case 0
                Ciag = "DPPpl.txt"
            Case 1
                Ciag = "DPPgb.txt"
            Case 2
                Ciag = "DPPru.txt"
            Case 3
                Ciag = "DPPhu.txt"
        End Select
        Ciag = Application.StartupPath & "\Dict\" & Ciag
        ' Blank lines are squeezed out in place, so Msgtxt numbering counts only lines that are
        ' not empty. Example: lines "A", "", "B" give Msgtxt(1) = "A" and Msgtxt(2) = "B". The
        ' kept lines are stored untrimmed.
        Dim lines() As String = System.IO.File.ReadAllLines(Ciag)
        'Read the lines to remove blank lines
        Dim j As Integer = 0
        For i = 0 To lines.Length - 1
            If lines(i).Trim.Length > 0 Then
                lines(j) = lines(i)
                j = j + 1
            End If
        Next
        For i = 1 To j
            Msgtxt(i) = lines(i - 1)
        Next
        Akty = 24

        Dim Obrazki As String = Application.StartupPath & "\Obrazki"
        ' Each Uklad picks one layout bitmap from Obrazki with its own placement record. A value
        ' outside 0 to 14 writes no picture.
        Select Case Uklad
            Case 0
                kan.WriteLine("5,5.,20.0,38.5,14.")
                kan.WriteLine(Obrazki & "\1cA.bmp")
            Case 1
                kan.WriteLine("5,5.,20.0,70.7,14.")
                kan.WriteLine(Obrazki & "\2cA.bmp")
            Case 2
                kan.WriteLine("5,5.,20.0,103.2,14.")
                kan.WriteLine(Obrazki & "\3cA.bmp")
            Case 3
                kan.WriteLine("5,5.,20.0,135.0,14.")
                kan.WriteLine(Obrazki & "\4cA.bmp")
            Case 4
                kan.WriteLine("5,5.,20.0,165.0,14.")
                kan.WriteLine(Obrazki & "\5cA.bmp")
            Case 5
                kan.WriteLine("5,5.,20.0,71.0,14.5")
                kan.WriteLine(Obrazki & "\2zA.bmp")
            Case 6
                kan.WriteLine("5,5.,20.0,102.1,14.5")
                kan.WriteLine(Obrazki & "\3zA.bmp")
            Case 7
                kan.WriteLine("5,5.,20.0,135.9,15.")
                kan.WriteLine(Obrazki & "\4z2A.bmp")
            Case 8
                kan.WriteLine("5,5.,20.0,165.0,15.5")
                kan.WriteLine(Obrazki & "\5z1A.bmp")
            Case 9
                kan.WriteLine("5,5.,20.0,102.1,16.")
                kan.WriteLine(Obrazki & "\3z1A.bmp")
            Case 10
                kan.WriteLine("5,5.,20.0,135.9,16.")
                kan.WriteLine(Obrazki & "\4z1A.bmp")
            Case 11
                kan.WriteLine("5,5.,20.0,165.0,16.")
                kan.WriteLine(Obrazki & "\5z2A.bmp")
            Case 12
                kan.WriteLine("5,5.,20.0,135.1,14.5")
                kan.WriteLine(Obrazki & "\4zA.bmp")
            Case 13
                kan.WriteLine("5,5.,20.0,165.9,14.5")
                kan.WriteLine(Obrazki & "\5zA.bmp")
            Case 14
                kan.WriteLine("5,5.,20.0,135.0,14.5")
                kan.WriteLine(Obrazki & "\4z3A.bmp")
        End Select
        ' The section picture record is always written; only the path after it depends on TypProf.
        kan.WriteLine("5,150.,37.0,19.1,26.5")
        Select Case TypProf
            Case 11
                Ciag = "\Z.bmp"
            Case 20
                Ciag = "\U.bmp"
            Case 22
                Ciag = "\C.bmp"
            Case 23
                Ciag = "\C+.bmp"
            Case 31
                Ciag = "\S.bmp"
            Case 32
                Ciag = "\S+.bmp"
        End Select
        kan.WriteLine(Obrazki & Ciag)

        ' Rep_danych leaves Akty at 80, so the Msgtxt(8) heading lands at 82.
        Rep_danych()
        Akty = Akty + 2
        kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,3.0,5.5,1.,0.,0,0,0,700,5")
        kan.WriteLine(Msgtxt(8))

        ' Section list. Szuka 1 and 3 print one record at fixed rows and end with Akty at 120.8 or
        ' 120.3. Szuka 2 prints a table that moves 4.7 down for each record.
        Select Case Szuka
            Case 1
                If Ile_rek > 0 Then
                    kan.WriteLine("3,5.,87.4,1,1.65,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(9) + "   " + Nazwa_rob(1))
                    kan.WriteLine("3,70.,87.4,1,1.65,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(28) + " " + Stal(1) + "GD     ")
                    kan.WriteLine("3,102.2,87.4,1,1.65,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(22) + "  " + Format$(Ciezar(1), "#0.000") + " kN/m")
                    kan.WriteLine("3,5.,92.2,1,1.65,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(10) + ":")
                    ' A Lrob whose magnitude is above 1 has its value printed. A negative Lrob
                    ' also gets a star footnote chosen by the text of Lrob1.
                    If Math.Abs(Lrob(1)) > 1 Then
                        kan.WriteLine("3,@15,,1,1.65,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("( " + Msgtxt(20) + "  L = " + Format$(Lrob(1), "##0.00") + " m )")
                    End If
                    If Lrob(1) < 0 Then
                        ' Only these four names set a code. Any other name leaves Zspec and Zspec1
                        ' as they were, possibly empty. Case 1 matches names with two decimals in
                        ' the last group, cases 2 and 3 with one.
                        Select Case Lrob1(1)
                            Case "Z200x55/48x2.50"
                                Zspec(1) = 1
                                Zspec1(1) = " *)"
                            Case "Z200x55/48x3.00"
                                Zspec(1) = 2
                                Zspec1(1) = " **)"
                            Case "Z280x55/48x2.50"
                                Zspec(1) = 3
                                Zspec1(1) = " ***)"
                            Case "Z280x55/48x3.00"
                                Zspec(1) = 4
                                Zspec1(1) = " ****)"
                        End Select
                        kan.WriteLine("3,@5,,1,1.65,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Zspec1(1))
                    End If
                    ' A value of 0 or below prints Msgtxt(15) instead of a percentage; 0.85 prints
                    ' "85%".
                    If W1(1) > 0 Then
                        Ciag = Format$(100 * W1(1), "##0") + "%"
                    Else
                        Ciag = Msgtxt(15)
                    End If
                    kan.WriteLine("3,5.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(11) + "   " + Ciag)
                    If W2(1) > 0 Then
                        Ciag = Format$(100 * W2(1), "##0") + "%"
                    Else
                        Ciag = Msgtxt(15)
                    End If
                    kan.WriteLine("3,5.,100.9,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(12) + "   " + Ciag)
                    If W3(1) > 0 Then
                        Ciag = Format$(100 * W3(1), "##0") + "%"
                    Else
                        Ciag = Msgtxt(15)
                    End If
                    kan.WriteLine("3,5.,105.4,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(13) + "   " + Ciag)
                    If W4(1) > 0 Then
                        Ciag = Format$(100 * W4(1), "##0") + "%"
                    Else
                        Ciag = Msgtxt(15)
                    End If
                    kan.WriteLine("3,5.,110.1,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(14) + "   " + Ciag)
                    kan.WriteLine("3,5.,114.8,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    ' Format with an empty pattern prints Teznik in its general form.
                    kan.WriteLine(Msgtxt(23) + "  " + Format$(Teznik, ""))
                    Akty = 120.8
                    If Lrob(1) < 0 Then
                        kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        Ciag = Zspec1(1) + "  " + Msgtxt(25) + Lrob1(1)
                        kan.WriteLine(Ciag)
                        Akty += 4.8
                    End If
                Else
                    kan.WriteLine("3,5.,87.4,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(21))
                    Akty = 92.2
                End If
            Case 2
                If Ile_rek > 0 Then
                    kan.WriteLine("3,5.,86.8,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(16) + ":")
                    kan.WriteLine("3,58.,92.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(22))
                    kan.WriteLine("3,90.,91.5,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(10))
                    kan.WriteLine("3,46.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(28) + ":")
                    kan.WriteLine("3,58.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine("[kN/m]")
                    kan.WriteLine("3,72.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(11))
                    kan.WriteLine("3,94.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(12))
                    kan.WriteLine("3,117.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(13))
                    kan.WriteLine("3,139.,96.2,1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(14))
                    Akty = 100.9
                    ' Rows start at 100.9 and step by 4.7. Three records take 100.9, 105.6 and
                    ' 110.3, the Teznik line goes to 115.0 and Msgtxt(24) to 119.7, leaving Akty
                    ' at 124.4.
                    For i = 1 To Ile_rek
                        kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Nazwa_rob(i))
                        kan.WriteLine("3,38.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Stal(i) + "GD")
                        kan.WriteLine("3,60.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        kan.WriteLine(Format$(Ciezar(i), "#0.000"))

                        kan.WriteLine("3,74.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        If W1(i) > 0 Then
                            Ciag = Format$(100 * W1(i), "##0") + "%"
                        Else
                            Ciag = Msgtxt(15)
                        End If
                        kan.WriteLine(Ciag)
                        kan.WriteLine("3,97.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        If W2(i) > 0 Then
                            Ciag = Format$(100 * W2(i), "##0") + "%"
                        Else
                            Ciag = Msgtxt(15)
                        End If
                        kan.WriteLine(Ciag)
                        kan.WriteLine("3,120.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        If W3(i) > 0 Then
                            Ciag = Format$(100 * W3(i), "##0") + "%"
                        Else
                            Ciag = Msgtxt(15)
                        End If
                        kan.WriteLine(Ciag)
                        kan.WriteLine("3,142.," + NaszFor(Akty, "##0.0") + ",1,1.5,3.1,1.,0.,0,0,0,400,5")
                        If W4(i) > 0 Then
                            Ciag = Format$(100 * W4(i), "##0") + "%"
                        Else
                            Ciag = Msgtxt(15)
                        End If
                        kan.WriteLine(Ciag)
                        If Math.Abs(Lrob(i)) > 1 Then
                            kan.WriteLine("3,145,,1,1.5,3.1,1.,0.,0,0,0,400,5")
                            kan.WriteLine("( " + Msgtxt(20) + "  L = " + Format$(Lrob(i), "##0.00") + " m )")
                        End If
                        If Lrob(i) < 0 Then
                            Select Case Lrob1(i)
                                Case "Z200x55/48x2.5"
                                    Zspec(i) = 1
                                    Zspec1(i) = " *)"
                                Case "Z200x55/48x3.0"
                                    Zspec(i) = 2
                                    Zspec1(i) = " **)"
                                Case "Z280x55/48x2.5"
                                    Zspec(i) = 3
                                    Zspec1(i) = " ***)"
                                Case "Z280x55/48x3.0"
                                    Zspec(i) = 4
                                    Zspec1(i) = " ****)"
                            End Select
                            kan.WriteLine("3,@3,,1,1.5,3.5,1.,0.,0,0,0,400,5")
                            kan.WriteLine(Zspec1(i))
                        End If
                        Akty += 4.7
                    Next
                    kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(23) + "  " + Format$(Teznik, ""))
                    Akty += 4.7
                    kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(24))
                    Akty += 4.7
                Else
                    kan.WriteLine("3,5.,86.8,1,1.5,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(21))
                    Akty = 91.5
                End If
                ' Each footnote code from 1 to 4 is printed once, for the first of records 1 to 35
                ' that carries it, in code order. These loops also run when Ile_rek is 0, using
                ' whatever Zspec still holds.
                For II = 1 To 35
                    If Zspec(II) = 1 Then
                        kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        Ciag = Zspec1(II) + "  " + Msgtxt(25) + Lrob1(II)
                        kan.WriteLine(Ciag)
                        Akty += 4.7
                        Exit For
                    End If
                Next II
                For II = 1 To 35
                    If Zspec(II) = 2 Then
                        kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        Ciag = Zspec1(II) + "  " + Msgtxt(25) + Lrob1(II)
                        kan.WriteLine(Ciag)
                        Akty += 4.7
                        Exit For
                    End If
                Next II
                For II = 1 To 35
                    If Zspec(II) = 3 Then
                        kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        Ciag = Zspec1(II) + "  " + Msgtxt(25) + Lrob1(II)
                        kan.WriteLine(Ciag)
                        Akty += 4.7
                        Exit For
                    End If
                Next II
                For II = 1 To 35
                    If Zspec(II) = 4 Then
                        kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        Ciag = Zspec1(II) + "  " + Msgtxt(25) + Lrob1(II)
                        kan.WriteLine(Ciag)
                        Akty += 4.7
                        Exit For
                    End If
                Next II
            Case 3
                kan.WriteLine("3,5.,87.4,1,1.65,3.5,1.,0.,0,0,0,400,5")
                Ciag = Msgtxt(17) + "   " + Wybr_platew_naz
                kan.WriteLine(Ciag)
                ' For Uklad 9 to 11, t+ is taken from the four characters that end one before the
                ' last character of Wybr_platew_naz. A name ending in "2.50)" gives "2.50", which
                ' CzytajSng turns into tplus.
                If Uklad > 8 And Uklad < 12 Then
                    i = Len(Wybr_platew_naz)
                    X = Mid(Wybr_platew_naz, i - 4, 4)
                    tplus = CzytajSng(X)
                End If
                ' Later flags win: if StalWyb(2) is 1 the steel is S320 whatever the other two
                ' are. If none is 1, Stal(1) keeps its earlier value, because Szuka 3 does not
                ' read a steel grade from DP_ZGI.txt.
                If StalWyb(0) = 1 Then Stal(1) = "S350"
                If StalWyb(1) = 1 Then Stal(1) = "S390"
                If StalWyb(2) = 1 Then Stal(1) = "S320"
                kan.WriteLine("3,90.,86.8,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(28) + " " + Stal(1) + "GD     ")
                kan.WriteLine("3,120.,86.8,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(22) + "  " + Format$(Ciezar(1), "#0.000") + " kN/m")
                kan.WriteLine("3,5.,91.5,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(10))

                If Math.Abs(Lrob(1)) > 1 Then
                    kan.WriteLine("3,@5,,1,,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine("( " + Msgtxt(20) + "  L = " + Format$(Lrob(1), "##0.00") + " m )")
                End If
                If Lrob(1) < 0 Then
                    Select Case Lrob1(1)
                        Case "Z200x55/48x2.5"
                            Zspec(1) = 1
                            Zspec1(1) = " *)"
                        Case "Z200x55/48x3.0"
                            Zspec(1) = 2
                            Zspec1(1) = " **)"
                        Case "Z280x55/48x2.5"
                            Zspec(1) = 3
                            Zspec1(1) = " ***)"
                        Case "Z280x55/48x3.0"
                            Zspec(1) = 4
                            Zspec1(1) = " ****)"
                    End Select
                    kan.WriteLine("3,@5,,1,1.65,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Zspec1(1))
                End If
                If W1(1) > 0 Then
                    Ciag = Format$(100 * W1(1), "##0") + "%"
                Else
                    Ciag = Msgtxt(15)
                End If
                kan.WriteLine("3,5.,96.2,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(11) + "   " + Ciag)
                If W2(1) > 0 Then
                    Ciag = Format$(100 * W2(1), "##0") + "%"
                Else
                    Ciag = Msgtxt(15)
                End If
                kan.WriteLine("3,5.,100.9,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(12) + "   " + Ciag)
                If W3(1) > 0 Then
                    Ciag = Format$(100 * W3(1), "##0") + "%"
                Else
                    Ciag = Msgtxt(15)
                End If
                kan.WriteLine("3,5.,105.4,1,1.65,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(13) + "   " + Ciag)
                If W4(1) > 0 Then
                    Ciag = Format$(100 * W4(1), "##0") + "%"
                Else
                    Ciag = Msgtxt(15)
                End If
                kan.WriteLine("3,5.,110.1,1,,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(14) + "   " + Ciag)
                kan.WriteLine("3,5.,114.8,1,,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(23) + "  " + Format$(Teznik, ""))
                ' A bracing change made in this window adds Msgtxt(34) after the count.
                If Userteznik <> 0 Then
                    kan.WriteLine("3,,,1,1.5,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(" " + Msgtxt(34))
                End If
                Akty = 120.3
                kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine(Msgtxt(24))
                Akty += 4.7
                If Lrob(1) < 0 Then
                    kan.WriteLine("3,15.," + NaszFor(Akty, "##0.0") + ",1,,3.5,1.,0.,0,0,0,400,5")
                    Ciag = Zspec1(1) + "  " + Msgtxt(25) + Lrob1(1)
                    kan.WriteLine(Ciag)
                    Akty += 4.7
                End If
        End Select

        ' Szuka 3 only: Msgtxt(35) with S >= Sztyw_ta. For Uklad 9 to 11 it adds a line with the
        ' t+ and deltas values.
        If Szuka = 3 Then
            kan.WriteLine("3,5.," + NaszFor(Akty, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(Msgtxt(35) + " S >= " + Format$(Sztyw_ta, "### ##0.0") + " kN")
            If Uklad > 8 And Uklad < 12 Then
                kan.WriteLine("3,,,1,1.7,3.5,1.,0.,0,0,0,400,5")
                kan.WriteLine("    (" + Msgtxt(20) + " t+ = " + Format$(tplus, "#0.00") + " mm" + "  S>= " + Format$(deltas, "####0.0") + " kN)")
            End If
            ' Lap block for TypProf below 19 and Uklad 5 to 14. The heading goes 3.5 below
            ' Akty+4.4, and the Z lines start 7 below that sum. Example: Akty 130 puts the heading
            ' at 137.9 and the first Z line at 141.4; each later line adds 3.5.
            If TypProf < 19 Then
                If Uklad > 4 And Uklad <= 14 Then
                    Akty += 4.4
                    kan.WriteLine("3,135.," + NaszFor(Akty + 3.5, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                    kan.WriteLine(Msgtxt(38))
                    Akty += 3.5 + 3.5
                    AktyZ = Akty
                ' The cases cover Uklad 5 to 14. Each chooses which Zak entries to show, the
                ' fourth number of the picture record (ds) and the lap bitmap name. Values are
                ' Zak(k) * 1000 * L in the "###0" format, so Zak(1) = 0.1 and L = 6.000 give "Z =
                ' 600 mm". For Uklad 7 and 8 the S line uses Zak(11) * 1000 without L, and the
                ' last line is 800 * L.
                Select Case Uklad
                    Case 5
                        ds = ",74"
                        Rysunek = "Zwz1"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z = " + Format$(Zak(1) * 1000 * L, "###0") + " mm")
                    Case 6
                        ds = ",110"
                        Rysunek = "Zwz2"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z1 = " + Format$(Zak(2) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z2 = " + Format$(Zak(3) * 1000 * L, "###0") + " mm")
                    Case 7, 8
                        ds = ",126.9"
                        Rysunek = "Zwz4"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z1 = " + Format$(Zak(8) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z2 = " + Format$(Zak(9) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z3 = " + Format$(Zak(10) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("S = " + Format$(Zak(11) * 1000, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("0.8L = " + Format$(800 * L, "###0") + " mm")
                    Case 9
                        ds = ",101"
                        Rysunek = "Zwz3"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z1 = " + Format$(Zak(5) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z2 = " + Format$(Zak(6) * 1000 * L, "###0") + " mm")
                    Case 10, 11
                        ds = ",106.9"
                        Rysunek = "Zwz6"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z1 = " + Format$(Zak(5) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z2 = " + Format$(Zak(6) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z3 = " + Format$(Zak(7) * 1000 * L, "###0") + " mm")
                    Case 12, 13
                        ds = ",106.9"
                        Rysunek = "Zwz5"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z1 = " + Format$(Zak(2) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z2 = " + Format$(Zak(3) * 1000 * L, "###0") + " mm")
                        AktyZ = AktyZ + 3.5
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z3 = " + Format$(Zak(4) * 1000 * L, "###0") + " mm")
                    Case 14
                        ds = ",104.5"
                        Rysunek = "Zwz7"
                        kan.WriteLine("3,135.," + NaszFor(AktyZ, "##0.0") + ",1,1.7,3.5,1.,0.,0,0,0,400,5")
                        kan.WriteLine("Z = " + Format$(Zak(4) * 1000 * L, "###0") + " mm")
                End Select
                ' The lap picture goes at the Akty where the Z lines began, not below them. Akty
                ' then moves down 18.
                kan.WriteLine("5,1.," + NaszFor(Akty, "##0.0") + ds + ",17.8")
                kan.WriteLine(Application.StartupPath & "\Obrazki\" + Rysunek + ".bmp")
                Akty += 18
                End If
            End If
        End If
        ' Additions go in the order sheet, wool, PIR, each continuing from the Akty left by the
        ' one before.
        If Oblicz_Tar = True Then Dopisanie_Tar()
        ' PLYKon.txt is read on every rebuild. A 0 there clears the shared Oblicz_Weln, so wool
        ' stays off in later rebuilds until tbWelna_Click sets it again.
        FileOpen(2, Application.StartupPath + "\PLYKon.txt", OpenMode.Input)
        Input(2, KontynPL)
        FileClose(2)
        If KontynPL = 0 Then Oblicz_Weln = False
        If Oblicz_Weln = True Then Dopisanie_Welny()
        If Oblicz_PIR = True Then Dopisanie_PIR()
        ' The footer starts 5 below the last block. kan is closed afterwards, so all records are
        ' written before the callers run W98_prt.exe.
        Akty = Akty + 5
        Nozka()
        kan.Close()
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PictureBox2.Click

    End Sub

    ''' <summary>
    ''' Runs W98_prt.exe with mode -1. It then restores W_KK.txt to mode 3 with a second run, the
    ''' same closing step as after every render.
    ''' </summary>
    Private Sub tbPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbPrint.Click
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "-1, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)

        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "3, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
    End Sub

    ''' <summary>
    ''' Same two runs as tbPrint_Click, with mode 1 for the first.
    ''' </summary>
    Private Sub tbPrintW_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbPrintW.Click
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "1, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "3, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
    End Sub

    ''' <summary>
    ''' Moves the page opposite to the bar value. With the designer sizes, the Minimum of -45 puts
    ''' the page top at 45, just below the toolbar, and larger values move it up.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles VScrollBar1.ValueChanged
        PictureBox2.Top = 0 - VScrollBar1.Value
    End Sub

    ''' <summary>
    ''' After the headings dialog returns with Kontynuacja True, this rebuilds and redraws without
    ''' running ZETGDPP.exe again. Its closing run uses mode -3 rather than 3, and the file is left
    ''' holding that mode.
    ''' </summary>
    Private Sub tbKoment_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbKoment.Click
        BP7_Koment.ShowDialog()
        If Kontynuacja = False Then Exit Sub
        Zapis_JALLETOR_dlaW98()
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "-20, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)
        fs = New System.IO.FileStream(Application.StartupPath + "\$a2.emf", IO.FileMode.Open, IO.FileAccess.Read)
        PictureBox2.Image = Image.FromStream(fs)
        fs.Close()
        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "-3, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) & Application.StartupPath & "\W98_prt.exe" & Chr(34) & " " & Chr(34) & Application.StartupPath & "\W_KK.txt" & Chr(34), vbHide, True, 10000)

    End Sub

    ''' <summary>
    ''' Back: undoes this window's bracing change through Userteznik (see tbDodaj_T_Click) and turns
    ''' the sheet, wool and PIR additions off. It then saves the settings and closes with
    ''' Kontynuacja True.
    ''' </summary>
    Private Sub tbWroc_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbWroc.Click
        Teznik = Teznik - Userteznik
        Userteznik = 0
        Oblicz_Weln = False
        Oblicz_Tar = False
        Oblicz_PIR = False
        Zapisz_cfg()
        Kontynuacja = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The first run uses W_KK.txt as the last action left it: mode 3, or -3 after tbKoment_Click.
    ''' Only the second run uses mode 2, and W_KK.txt is left at mode 2 afterwards.
    ''' </summary>
    Private Sub tbEMF_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbEMF.Click
        Shell(Chr(34) + Application.StartupPath + "\W98_prt.exe" + Chr(34) + "  " + Chr(34) + Application.StartupPath + "\W_KK.txt" + Chr(34), vbHide, True, 10000)

        FileOpen(1, Application.StartupPath + "\W_KK.txt", OpenMode.Output)
        Print(1, "2, 0.85, 0.4, 0.9" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR.wyd" & vbNewLine)
        Print(1, Application.StartupPath + "\JALLETOR1.wyd" & vbNewLine)
        FileClose(1)
        Shell(Chr(34) + Application.StartupPath + "\W98_prt.exe" + Chr(34) + "  " + Chr(34) + Application.StartupPath + "\W_KK.txt" + Chr(34), vbHide, True, 10000)
    End Sub

End Class
