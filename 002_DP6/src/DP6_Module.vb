Module DP6_Module

    ''' <summary>
    ''' Version text written into the report header by Glowka.
    ''' </summary>
    Public Ver As String = "Ver. 5.0.7"
    Public Jezyk As Integer
    Public Szuka As Integer
    Public TypProf As Integer
    Public Uklad As Integer
    Public Teznik As Integer
    Public Userteznik As Integer
    ''' <summary>
    ''' Derived by Zapisz_cfg from iWelna and iDraroFen just before it is saved, so a value set
    ''' elsewhere is overwritten there.
    ''' </summary>
    Public ipokr As Integer
    Public iWelna As Integer
    Public iDraroFen As Integer
    ''' <summary>
    ''' Four slots are declared but only indexes 0 to 2 are saved, and Zapisz_dlaMG sets index 2 to
    ''' 0 in this shared array.
    ''' </summary>
    Public StalWyb(3) As Integer

    Public Nr_wybr_blachy As Integer
    Public Wybr_bla_nr As Integer
    Public Wybr_platew As Integer
    Public Wybr_t As Integer
    Public Wybr_tnr As Integer
    Public TrybTarczy As Integer
    Public BladStyl As Integer

    Public a As Single
    Public abl As Single
    ''' <summary>
    ''' Running position value that Nozka advances by 4 on each call and uses to build its records.
    ''' </summary>
    Public Akty As Single
    Public broof As Single
    Public C_D As Single
    Public hbl As Single
    Public Ie As Single
    Public L As Single
    Public liczbaMG As Single
    Public N As Single
    Public Szycie As Single
    Public Qd As Single
    Public QdN As Single
    Public qL200 As Single
    Public S As Single
    Public Sztyw_ta As Single
    Public W As Single
    Public SztywPlus As Single
    Public tbl As Single

    Public Ident As String
    ''' <summary>
    ''' Only Msgtxt(1) is used here, as the footer text written by Nozka.
    ''' </summary>
    Public Msgtxt(60) As String
    ''' <summary>
    ''' Nagl4 and Nagl6 are written both into the report header and into JALLETOR.cfg.
    ''' </summary>
    Public Nagl4 As String
    Public Nagl6 As String
    Public Wybr_platew_naz As String

    ''' <summary>
    ''' Report writer shared by Glowka, IndexL and Nozka; Glowka leaves it open on JALLETOR.wyd, so
    ''' Glowka must run before the other two.
    ''' </summary>
    Public kan As IO.StreamWriter
    Public Zak(11) As Single

    Public Kontynuacja As Boolean
    Public Oblicz_Tar As Boolean
    Public Oblicz_Weln As Boolean
    Public Oblicz_PIR As Boolean

    ''' <summary>
    ''' Converts text to a number whichever decimal separator it uses, by first rewriting it to the
    ''' separator of the current locale.
    ''' </summary>
    Function CzytajSng(ByVal Txt) As Single 'konwersja tekstu na zmiennoprzecinkowe
        Dim i, Kropka As Integer
        Dim Separ As String
        ' Formatting 1.2 yields "1.2" or "1,2", so the second character reveals the current
        ' locale's decimal separator.
        Separ = Format(1.2, "#.#")
        If Mid(Separ, 2, 1) = "." Then
            Kropka = 0
        Else
            Kropka = 1
        End If
        ' Empty text returns 0 without any conversion.
        If Txt = "" Or Separ = " " Then
            CzytajSng = 0
            Exit Function
        End If

        ' Every separator of the other kind is swapped for the locale's own, so under a comma
        ' locale "2.5" becomes "2,5" and converts to 2.5; only the local copy of Txt changes, and
        ' text that is still not numeric makes CSng throw.
        For i = 1 To Len(Txt)
            Select Case Kropka
                Case 0 'separatorem przecinek
                    If Mid(Txt, i, 1) = "," Then Mid(Txt, i, 1) = "."

                Case 1
                    If Mid(Txt, i, 1) = "." Then Mid(Txt, i, 1) = ","
            End Select
        Next
        CzytajSng = CSng(Txt)
    End Function

    ''' <summary>
    ''' Writes the same header records twice, first to JALLETOR1.wyd, which is then closed, and then to
    ''' JALLETOR.wyd, which stays open in kan for the body and footer; both files are overwritten and
    ''' saved as UTF-16.
    ''' </summary>
    Sub Glowka()
        For i = 1 To 2
            If i = 1 Then
                kan = New IO.StreamWriter(Application.StartupPath & "\JALLETOR1.wyd", False, System.Text.Encoding.Unicode)
            Else
                kan = New IO.StreamWriter(Application.StartupPath & "\JALLETOR.wyd", False, System.Text.Encoding.Unicode)
            End If

            ' Fixed record lines are written verbatim, and a text line always follows each record
            ' that starts with 3 or 5.
            kan.WriteLine("1,178.,0.,0,1")
            kan.WriteLine("1,178.,0.1,1")
            kan.WriteLine("1,0.,0.,0")
            kan.WriteLine("1,177.,0.,1")
            kan.WriteLine("1,177.,15.,1")
            kan.WriteLine("1,0.,15.,1")
            kan.WriteLine("1,0.,0.,1")
            kan.WriteLine("1,143.,15.,0")
            kan.WriteLine("1,143.,0.,1")

            kan.WriteLine("5,2.,2.,47.6,12.0")
            kan.WriteLine(Application.StartupPath & "\Obrazki\BPlogon.bmp")
            kan.WriteLine("3,55.,6.,1,2.5,4.5,1.,0.,0,0,0,700,5")
            kan.WriteLine(Nagl4)
            kan.WriteLine("3,55.,12.,1,1.8,4.0,1.,0.,0,0,0,700,5")
            kan.WriteLine(Nagl6)
            kan.WriteLine("3,145.,7.5,1,1.7,3.5,1.,0.,0,0,0,400,5")
            ' TimeString has the form HH:mm:ss, so dropping its last three characters leaves hours
            ' and minutes.
            kan.WriteLine(Format(Now(), "dd/MM/yy") & "   " & _
                          Mid(TimeString, 1, Len(TimeString) - 3))
            kan.WriteLine("3,145.,12.0,1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(Ver)
            kan.WriteLine("3,1.,20.0,1,1.7,3.5,1.,0.,0,0,0,400,5")
            kan.WriteLine(".")
            ' The second writer is not closed, so later writes through kan land in JALLETOR.wyd.
            If i = 1 Then
                kan.Close()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Appends a record with the given text, then a second record with a single-space text, to the
    ''' open report, so Glowka must have run first.
    ''' </summary>
    Sub IndexL(ByVal Litera As String)
        kan.WriteLine("3,,@1.0,1,1.37,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(Litera)
        kan.WriteLine("3,,@-1.,1,0.5,2.6,1.,0.,0,0,0,400,5")
        kan.WriteLine(" ")
    End Sub
    ''' <summary>
    ''' Formats with the given pattern, then turns every comma into a dot, so the output uses a dot
    ''' whatever the locale: 12.5 with "##0.000" gives "12,500" under a comma locale and returns
    ''' "12.500". The patterns used here have no grouping comma, so no other comma can appear.
    ''' </summary>
    Function NaszFor(ByVal liczba, ByRef ASt) As String
        NaszFor = Replace(Format(liczba, ASt), ",", ".")
    End Function
    ''' <summary>
    ''' Advances the shared Akty by 4 and writes footer records around that value, with Msgtxt(1) as
    ''' the text. For Akty 100 it becomes 104: the text record uses 104.0, the next records 100.0
    ''' and 106.0, and the last 116.0. Each further call moves all of them another 4 on.
    ''' </summary>
    Sub Nozka()
        Akty = Akty + 4.0
        kan.WriteLine("3,5.," & NaszFor(Akty, "##0.0") & ",1,1.5,3.2,1.,0.,0,0,0,400,5")
        kan.WriteLine(Msgtxt(1))

        kan.WriteLine("1,2.," & NaszFor(Akty - 4.0, "###0.0") & ",0,1")
        kan.WriteLine("1,175.," & NaszFor(Akty - 4.0, "###0.0") & ",1,1")
        kan.WriteLine("1,175.," & NaszFor(Akty + 2.0, "###0.0") & ",1,1")
        kan.WriteLine("1,2.," & NaszFor(Akty + 2.0, "###0.0") & ",1,1")
        kan.WriteLine("1,2.," & NaszFor(Akty - 4.0, "###0.0") & ",1,1")
        kan.WriteLine("3,10.," & NaszFor(Akty + 12.0, "##0.0") & ",1,1.5,3.5,1.,0.,0,0,0,400,5")
        kan.WriteLine(" ")
    End Sub
    ''' <summary>
    ''' Saves the current settings and loads to JALLETOR.cfg, one entry per line with the value first and
    ''' a label after it. Decimals go through NaszFor, so they always carry a dot, which CzytajSng
    ''' accepts under any locale.
    ''' </summary>
    Sub Zapisz_cfg()
        FileOpen(1, Application.StartupPath & "\JALLETOR.cfg", OpenMode.Output)
        Print(1, Jezyk, "Jezyk" & vbCrLf)
        Print(1, TypProf, "TypProf" & vbCrLf)
        Print(1, Uklad, "Uklad" & vbCrLf)
        Print(1, StalWyb(0), StalWyb(1), StalWyb(2), "Trzy_stale" & vbCrLf)
        Print(1, NaszFor(L, "##0.000"), "rozp_L" & vbCrLf)
        Print(1, NaszFor(a, "#0.000"), "a" & vbCrLf)
        Print(1, NaszFor(W, "##0.000"), "W" & vbCrLf)
        Print(1, NaszFor(Qd, "##0.000"), "Qd" & vbCrLf)
        Print(1, NaszFor(QdN, "##0.000"), NaszFor(N, "##0.000"), "QdN_N" & vbCrLf)
        Print(1, NaszFor(qL200, "##0.000"), "qL200" & vbCrLf)
        Print(1, Szuka, "tryb_szukania" & vbCrLf)
        Print(1, Wybr_platew, Wybr_t, "Nry_wybr_platwi_i_t_od_zera" & vbCrLf)
        ' These three entries are fixed text, not taken from any field.
        Print(1, "3.1      C100_grawitacja" & vbCrLf)
        Print(1, "1.7      C100_unoszenie" & vbCrLf)
        Print(1, "4        skrajna_srodkowa" & vbCrLf)
        ' Int drops the fraction of Szycie, so 3.7 is saved as 3.
        Print(1, Int(Szycie) & "      szycie" & vbCrLf)
        Print(1, NaszFor(Ie, "####0.00") & "      Ie" & vbCrLf)

        Print(1, NaszFor(tbl, "#0.00") & "       tbl" & vbCrLf)
        Print(1, NaszFor(hbl, "###0.0") & "       hbl" & vbCrLf)
        Print(1, NaszFor(broof, "#####0") & "       broof" & vbCrLf)
        ' Cover type is 1 when neither flag is set, 2 when iWelna is 1, and otherwise 3, so iWelna
        ' 0 with iDraroFen 1 gives 3; the result is also kept in the shared ipokr.
        If iWelna = 0 And iDraroFen = 0 Then
            ipokr = 1
        ElseIf iWelna = 1 Then
            ipokr = 2
        Else : ipokr = 3
        End If
        Print(1, ipokr, "pokrycie" & vbCrLf)
        Print(1, Nagl4 & vbCrLf)
        Print(1, Nagl6 & vbCrLf)
        Print(1, Userteznik, "interwencja_uzytk" & vbCrLf)

        Print(1, NaszFor(abl, "##0.000"), "abl" & vbCrLf)
        Print(1, NaszFor(broof, "##0.000"), "broof" & vbCrLf)
        ' FileClose with no arguments closes every file opened with FileOpen.
        FileClose()
    End Sub
    ''' <summary>
    ''' Writes JALLETOR_Zg.cfg in the same value-then-label layout, with the content chosen by
    ''' Trybzapisu: 0 and 1 save the load data, 3 saves zeros for every load except Qd, and any
    ''' other value writes only the four leading entries.
    ''' </summary>
    Sub Zapisz_dlaMG(ByVal Trybzapisu As Integer) 'zapisuje dane dla programów MG*.bas
        Dim w_Welna As Integer
        Dim Zero As Single = 0

        FileOpen(1, Application.StartupPath & "\JALLETOR_Zg.cfg", OpenMode.Output)
        Print(1, TypProf, "TypPr" & vbCrLf)
        Print(1, Uklad, "Uklad" & vbCrLf)
        ' This changes the shared array, so a later Zapisz_cfg also saves 0 in this slot.
        StalWyb(2) = 0
        Print(1, StalWyb(0), StalWyb(1), StalWyb(2), "Stale_wybrane" & vbCrLf)
        Print(1, NaszFor(L, "##0.000"), "rozp_L" & vbCrLf)
        Select Case Trybzapisu
            Case 0, 1 'dla MG1BazoweParam.bas 0, MG2Kasetony.bas 1
                Print(1, NaszFor(W, "##0.000"), "W" & vbCrLf)
                Print(1, NaszFor(Qd, "##0.000"), "Qd" & vbCrLf)
                Print(1, NaszFor(QdN, "##0.000"), NaszFor(N, "##0.000"), "QdN_N" & vbCrLf)
                Print(1, NaszFor(qL200, "##0.000"), "qL200" & vbCrLf)
                Print(1, Szuka, "Tryb_szukania" & vbCrLf)
                Print(1, Wybr_platew, Wybr_t, "Nry_wybr_pl_i_t_od_zera" & vbCrLf)
                Print(1, "3.1      C100_grawitacja" & vbCrLf)
                Print(1, "1.7      C100_unoszenie" & vbCrLf)
                Print(1, "4        skrajna_srodkowa" & vbCrLf)
                Print(1, Int(Szycie) & "      szycie" & vbCrLf)
                Print(1, NaszFor(Ie, "####0.00") & "      Ie" & vbCrLf)
                ' Mode 0 saves fixed sheeting values and iWelna as it is. Mode 1 saves the current
                ' sheeting fields and reduces iWelna to 0 or 1, so 2 is saved as 1.
                If Trybzapisu = 0 Then
                    Print(1, "0.63       tbl" & vbCrLf)
                    Print(1, "65.0       hbl" & vbCrLf)
                    Print(1, "8000       broof" & vbCrLf)
                    Print(1, "2500       a" & vbCrLf)
                    Print(1, iWelna, "      0           blacha0_wełna1" & vbCrLf)
                    Print(1, "0          usertez" & vbCrLf)
                Else
                    Print(1, NaszFor(tbl, "#0.00") & "       tbl" & vbCrLf)
                    Print(1, NaszFor(hbl, "###0.0") & "       hbl" & vbCrLf)
                    Print(1, NaszFor(broof, "#####0") & "       broof" & vbCrLf)
                    Print(1, NaszFor(abl, "###0"), "abl" & vbCrLf)
                    If iWelna = 0 Then
                        w_Welna = 0
                    Else
                        w_Welna = 1
                    End If
                    Print(1, w_Welna, "    0       blacha0_wełna1" & vbCrLf)
                    Print(1, Userteznik, "      usertez" & vbCrLf)
                End If

            Case 3 'MG5PolaczenieZestaw.bas
                ' Zero stays 0, so W, QdN, N and qL200 are all saved as 0.000.
                Print(1, NaszFor(Zero, "##0.000"), "W" & vbCrLf)
                Print(1, NaszFor(Qd, "##0.000"), "Qd" & vbCrLf)
                Print(1, NaszFor(Zero, "##0.000"), NaszFor(Zero, "##0.000"), "QdN_N" & vbCrLf)
                Print(1, NaszFor(Zero, "##0.000"), "qL200" & vbCrLf)
                Print(1, Szuka, "Tryb_szukania" & vbCrLf)
                Print(1, Wybr_platew, Wybr_t, "Nry_wybr_pl_i_t_od_zera" & vbCrLf)
                Print(1, "3.1      C100_grawitacja" & vbCrLf)
                Print(1, "1.7      C100_unoszenie" & vbCrLf)
                Print(1, "4        skrajna_srodkowa" & vbCrLf)
                Print(1, Int(Szycie) & "      szycie" & vbCrLf)
                Print(1, NaszFor(Ie, "####0.00") & "      Ie" & vbCrLf)
                Print(1, "0.63       tbl" & vbCrLf)
                Print(1, "65.0       hbl" & vbCrLf)
                Print(1, "8000       broof" & vbCrLf)
                Print(1, "2500       a" & vbCrLf)
                ' C_D goes through NaszFor like the other decimals, so it keeps a dot next to the
                ' comma that separates it from the 1.
                Print(1, "1," & NaszFor(C_D, "###0.0") & "       blacha0_wełna1" & vbCrLf)
                Print(1, Userteznik, "      usertez" & vbCrLf)
        End Select
        FileClose(1)
    End Sub
End Module
