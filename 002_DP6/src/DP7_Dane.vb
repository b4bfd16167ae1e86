''' <summary>
''' Main input form. It loads saved settings, lets the user pick the language, section, steel,
''' cladding, span system, span and loads, and then runs the external calculation for one of three
''' search modes.
''' </summary>
Public Class DP7_Dane
    Private Sub DP7_Dane_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The version text and all settings come from outside the form. Czytaj_cfg must run before
        ' Adapta because Adapta indexes images and texts by Jezyk.
        lblWer.Text = Ver
        Czytaj_cfg()
        Select Case Jezyk
            Case 0
                lblTytul.Text = "DOBÓR PŁATWI"
            Case 1
                lblTytul.Text = "PURLINS CHECKING"
            Case 2
                lblTytul.Text = "ПРОВЕРКА ПРОГОНОВ"
            Case 3
                lblTytul.Text = "PURLINS CHECKING"
        End Select

        ' Adapta sets every caption and loads the load-scale bitmap, so it runs right after the
        ' language is known.
        Adapta()
        ' Rewrites Z_Zakl.dan on every start, so the file always holds the fixed values set in
        ' Utworz_Z_Zakl.
        Utworz_Z_Zakl()

        Pokaz_Wybra()

        ' Setting Checked raises CheckedChanged, and those handlers write iWelna and iDraroFen back
        ' to the same values. The flags and the radio buttons therefore end up agreeing.
        If iWelna = 0 And iDraroFen = 0 Then
            rbtPokry0.Checked = True
        Else
            rbtPokry0.Checked = False
            If iWelna = 1 Then
                rbtPokry1.Checked = True
                rbtPokry2.Checked = False
            Else
                rbtPokry1.Checked = False
                rbtPokry2.Checked = True
            End If
        End If

        ' Czytaj_Tarcza overwrites the sheet-related fields with fixed values. Whatever the
        ' configuration file held for them is not used.
        Czytaj_Tarcza()
        ' Pokaz_Profil runs before Pokaz_Uklad because Pokaz_Uklad hides systems and remaps Uklad
        ' according to TypProf.
        Pokaz_Profil()
        Pokaz_Uklad()

        ' Clears the Userteznik value just read from JALLETOR.cfg, so it always starts at 0 on this
        ' form.
        Userteznik = 0

        ' StalWyb holds 1 for a selected grade. Changing Checked fires the CheckedChanged
        ' handlers, which store the same value back.
        If StalWyb(0) = 1 Then
            chkS350.Checked = True
        Else
            chkS350.Checked = False
        End If

        If StalWyb(1) = 1 Then
            chkS390.Checked = True
        Else
            chkS390.Checked = False
        End If

        TextBox1.Text = Nagl4
        TextBox2.Text = Nagl6

        ' Format follows the current culture. With a span of 6 the box shows "6.000", or "6,000"
        ' where the comma is the decimal separator. Czytaj_ekr later reads these boxes back.
        txbL.Text = Format(L, "##0.000")
        txbW.Text = Format(W, "##0.000")
        txbQd.Text = Format(Qd, "##0.000")
        txbN.Text = Format(N, "##0.000")
        txbqL200.Text = Format(qL200, "##0.000")
        txbQdN.Text = Format(QdN, "##0.000")

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' The four flag pictures only change Jezyk and relabel the form. Jezyk 3 uses the English
        ' texts but its own bitmap and exit image.
        Jezyk = 0           ' polski
        Adapta()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Jezyk = 1           ' angielski
        Adapta()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Jezyk = 2           ' rosyjski
        Adapta()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Jezyk = 3
        Adapta()
    End Sub

    ''' <summary>
    ''' Relabels every visible caption for Jezyk 0 to 3 and loads the matching load-scale picture
    ''' into PictureBox10.
    ''' </summary>
    Private Sub Adapta()

        Dim tx As String = ""

        ' The exit button image is taken by position, so ImageList1 must keep one image per
        ' language in the order 0 to 3.
        btnExit.Image = ImageList1.Images(Jezyk)
        Select Case Jezyk
            Case 0
                lblTytul.Text = "DOBÓR PŁATWI"
                TabPage1.Text = " Konfiguracja "
                TabPage2.Text = "       Profil       "
                TabPage3.Text = "       Układ        "
                TabPage4.Text = "       Szczegóły         "
                Label1.Text = "OPIS 1"
                Label2.Text = "OPIS 2"
                grbStal.Text = "Stal"
                grbPokrycie.Text = "Pokrycie"
                rbtPokry0.Text = "Blacha trapezowa"
                rbtPokry1.Text = "Płyty PWx-W"
                rbtPokry2.Text = "Płyty DRAROFEN"
                Label3.Text = "Rozpiętość przęsła"
                btnSzukaj1.Text = "Szukaj najlżejszej płatwi"
                btnSzukaj2.Text = "Znajdź wszystkie płatwie"
                btnWybrana.Text = "Sprawdź określoną płatew"
                ' Each language names its own bitmap. The file must sit in the application folder,
                ' because FileMode.Open throws when it is absent.
                tx = "Obc_pl.bmp"
            Case 1
                lblTytul.Text = "PURLINS CHECKING"
                TabPage1.Text = "      Settings      "
                TabPage2.Text = "      Profile       "
                TabPage3.Text = "      Statical model      "
                TabPage4.Text = "      Details      "
                Label1.Text = "TITLE 1"
                Label2.Text = "TITLE 2"
                grbStal.Text = "Steel"
                grbPokrycie.Text = "Cladding"
                rbtPokry0.Text = "Trapezoidal shhets"
                rbtPokry1.Text = "PWx-W slabs (mineral wool)"
                rbtPokry2.Text = "DRAROFEN panels"
                Label3.Text = "Span length"
                btnSzukaj1.Text = "Find the lightest purlin"
                btnSzukaj2.Text = "Check all purlins"
                btnWybrana.Text = "Check specific purlin"
                tx = "Obc_gb.bmp"
            Case 2
                lblTytul.Text = "ПРОВЕРКА ПРОГОНОВ"
                TabPage1.Text = "   Настройка   "
                TabPage2.Text = "     Профиль      "
                TabPage3.Text = "     Система      "
                TabPage4.Text = "      Детали       "
                Label1.Text = "Описание 1"
                Label2.Text = "Описание 2"
                grbStal.Text = "Сталь"
                grbPokrycie.Text = "Обшивка"
                rbtPokry0.Text = "Профнастил"
                rbtPokry1.Text = "Панели PWx-W (минеральная вата)"
                rbtPokry2.Text = "Панели DRAROFEN"
                Label3.Text = "Длина пролёта"
                btnSzukaj1.Text = "Найди самый лёгкий прогон"
                btnSzukaj2.Text = "Проверь все прогоны"
                btnWybrana.Text = "Проверь определённый прогон"
                tx = "Obc_ru.bmp"
            Case 3
                lblTytul.Text = "PURLINS CHECKING"
                TabPage1.Text = "Settings"
                TabPage2.Text = "Profile"
                TabPage3.Text = "Statical model"
                TabPage4.Text = "Details"
                Label1.Text = "TITLE 1"
                Label2.Text = "TITLE 2"
                grbStal.Text = "Steel"
                grbPokrycie.Text = "Cladding"
                rbtPokry0.Text = "Trapezoidal shhets"
                rbtPokry1.Text = "PWx-W slabs (mineral wool)"
                rbtPokry2.Text = "DRAROFEN panels"
                Label3.Text = "Span length"
                btnSzukaj1.Text = "Find the lightest purlin"
                btnSzukaj2.Text = "Check all purlins"
                btnWybrana.Text = "Check specific purlin"
                tx = "Obc_HU.bmp"
        End Select

        '---  skala obciążeń
        Dim fs As New IO.FileStream(Application.StartupPath & "\" & tx, IO.FileMode.Open, IO.FileAccess.Read)
        ' The picture is copied out of the stream, so the stream is closed at once and a flag
        ' click leaves no file open.
        PictureBox10.Image = New Bitmap(Image.FromStream(fs))
        fs.Close()

    End Sub

    ''' <summary>
    ''' Reads JALLETOR.cfg from the application folder field by field. Each Input takes the next comma-
    ''' or line-delimited item, so the order of calls is the file layout. Adding or removing one
    ''' read shifts every later value. The reads into txt consume items between values and discard
    ''' them.
    ''' </summary>
    Private Sub Czytaj_cfg()

        Dim txt As String = ""

        FileOpen(1, Application.StartupPath & "\JALLETOR.cfg", OpenMode.Input)

        ' Jezyk comes first, and everything language-dependent in DP7_Dane_Load relies on it.
        Input(1, Jezyk)
        Input(1, txt)
        Input(1, TypProf)
        Input(1, txt)
        Input(1, Uklad)
        Input(1, txt)
        Input(1, StalWyb(0))             ' stal 350
        Input(1, StalWyb(1))             ' stal390
        Input(1, StalWyb(2))
        Input(1, txt)

        Input(1, L)
        Input(1, txt)
        Input(1, a)
        Input(1, txt)
        Input(1, W)
        Input(1, txt)
        Input(1, Qd)
        Input(1, txt)
        Input(1, QdN)
        Input(1, N)
        Input(1, txt)
        Input(1, qL200)
        Input(1, txt)

        ' LineInput consumes the rest of the current line before the chosen purlin and its
        ' thickness are read.
        txt = LineInput(1)
        Input(1, Wybr_platew)
        Input(1, Wybr_t)
        Input(1, txt)

        ' Skips eight whole lines that this form does not use.
        For i As Integer = 1 To 8
            txt = LineInput(1)
        Next
        Input(1, ipokr)                  ' pokrycie 
        Input(1, txt)
        ' A cladding code of 1, 2 or 3 maps to the two flags. For example, 2 gives iWelna 1 and
        ' iDraroFen 0. Any other code leaves both flags as they were.
        Select Case ipokr
            Case 1
                iWelna = 0
                iDraroFen = 0
            Case 2
                iWelna = 1
                iDraroFen = 0
            Case 3
                iWelna = 0
                iDraroFen = 1
        End Select
        ' The two description lines are read with LineInput so that commas inside them stay part
        ' of the text. Input would split them.
        Nagl4 = LineInput(1)
        Nagl6 = LineInput(1)

        Input(1, Userteznik)
        Input(1, txt)
        Input(1, abl)
        Input(1, txt)
        Input(1, broof)
        Input(1, txt)

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Copies the screen into the shared fields and validates them. It signals the caller only
    ''' through Kontynuacja: True means go on, and False means a message was already shown.
    ''' </summary>
    Private Sub Czytaj_ekr()
        ' Any conversion or runtime error jumps to n1. Error 13 (type mismatch) gets the
        ' decimal-separator message, and all other errors get a generic one.
        On Error GoTo n1

        L = CzytajSng(txbL.Text)
        ' The spacing a is always 2.5 here, whatever value was read from JALLETOR.cfg.
        a = 2.5

        W = CzytajSng(txbW.Text)
        Qd = CzytajSng(txbQd.Text)
        QdN = CzytajSng(txbQdN.Text)
        N = CzytajSng(txbN.Text)
        qL200 = CzytajSng(txbqL200.Text)

        Nagl4 = TextBox1.Text
        Nagl6 = TextBox2.Text

        ' Tezniki reads iWelna and iDraroFen before the radio checks below. The CheckedChanged
        ' handlers already keep those flags current, so the count uses the cladding on screen.
        Tezniki()

        If rbtPokry0.Checked = True Then
            iWelna = 0
            iDraroFen = 0
        End If
        If rbtPokry1.Checked = True Then
            iWelna = 1
            iDraroFen = 0
        End If
        If rbtPokry2.Checked = True Then
            iWelna = 0
            iDraroFen = 1
        End If

        Kontynuacja = True

        ' The axial force must lie in 5 to 10 inclusive. For example, 4.9 is rejected and 10 is
        ' accepted. Other loads are not range-checked.
        If N < 5 Or N > 10 Then
            Select Case Jezyk
                Case 0
                    MessageBox.Show("Siła N poza dopuszczalnym zakresem 5.0 ..10.0 kN", "Uwaga!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Case 1
                    MessageBox.Show("Longitudinal force N out of admisible scope of 5.0 ..10.0 kN", "Attention!", MessageBoxButtons.OK, MessageBoxIcon.Error)


                Case 2
                    MessageBox.Show("Сила N перекрачивает допускаемый предел 5.0 ..10.0 kN", "Внимание!", MessageBoxButtons.OK, MessageBoxIcon.Error)


                Case 3
                    MessageBox.Show("Longitudinal force N out of admisible scope of 5.0 ..10.0 kN", "Attention!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select
            Kontynuacja = False
            Exit Sub
        End If
        Exit Sub

n1:
        Select Case Err.Number

            Case 13
                Select Case Jezyk
                    Case 0
                        MessageBox.Show("Zły znak dziesiętny lub litera zamiast cyfry", "Uwaga!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 1
                        MessageBox.Show("Wrong decimal separator or litrral instead of digit", "Attention!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 2
                        MessageBox.Show("Неправиьный десяточной знак или буква вместо цифры", "Внимание!", MessageBoxButtons.OK, MessageBoxIcon.Error)


                    Case 3
                        MessageBox.Show("Wrong decimal separator or litrral instead of digit", "Attention!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Select

            Case Else
                Select Case Jezyk
                    Case 0
                        MessageBox.Show("Jakiś błąd", "JALLETOR", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 1
                        MessageBox.Show("Some error", "JALLETOR", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 2
                        MessageBox.Show("Ошибка", "JALLETOR", MessageBoxButtons.OK, MessageBoxIcon.Error)


                    Case 3
                        MessageBox.Show("Some error", "JALLETOR", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Select
        End Select

        ' Reached only through the error path, so a conversion failure also stops the calculation.
        Kontynuacja = False
    End Sub

    ''' <summary>
    ''' Fills the sheet fields with one fixed set of values and turns Oblicz_Tar off, so nothing is
    ''' computed for them on this form.
    ''' </summary>
    Private Sub Czytaj_Tarcza()


        Nr_wybr_blachy = 11
        Wybr_tnr = 3
        Szycie = 0
        hbl = 35
        tbl = 0.63
        Ie = 8.97

        Oblicz_Tar = False

        Ident = "T35 S280"

    End Sub

    Private Sub Pokaz_Wybra()
        chkS350.BackColor = grbStal.BackColor
        chkS390.BackColor = grbStal.BackColor
        If StalWyb(0) = 1 Then chkS350.BackColor = Color.Yellow
        If StalWyb(1) = 1 Then chkS390.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Derives Teznik from TypProf, Uklad and span L. Longer spans cross the thresholds 4.2, 6 and
    ''' 9 and add one step each. Type 11 starts at 0 and allows the 9 m step for Uklad 1 to 14.
    ''' Types 20, 22 and 23 start at 1 and stop at 3. Types 31 and 32 behave like type 11, but only
    ''' for Uklad 1 to 4. Any pair not listed leaves Teznik at 0 before the additions.
    ''' </summary>
    Private Sub Tezniki()
        Teznik = 0

        Select Case TypProf
            Case 11
                Select Case Uklad
                    Case 0
                        Teznik = 0
                        If L > 4.2 Then Teznik = 1
                        If L > 6 Then Teznik = 2

                    Case 1 To 14
                        Teznik = 0
                        If L > 4.2 Then Teznik = 1
                        If L > 6 Then Teznik = 2
                        If L > 9 Then Teznik = 3
                End Select
            Case 20, 22, 23
                Select Case Uklad
                    Case 0
                        Teznik = 1
                        If L > 4.2 Then Teznik = 2
                        If L > 6 Then Teznik = 3


                    Case 1 To 4
                        Teznik = 1
                        If L > 4.2 Then Teznik = 2
                        If L > 6 Then Teznik = 3
                End Select
            Case 31, 32
                Select Case Uklad
                    Case 0
                        Teznik = 0
                        If L > 4.2 Then Teznik = 1
                        If L > 6 Then Teznik = 2

                    Case 1 To 4
                        Teznik = 0
                        If L > 4.2 Then Teznik = 1
                        If L > 6 Then Teznik = 2
                        If L > 9 Then Teznik = 3
                End Select
        End Select

        ' Wool or DraroFen cladding adds one. Example: type 11, Uklad 1, L = 7 gives 2, and wool
        ' makes it 3.
        Teznik = Teznik + iWelna + iDraroFen

        ' If spacing the span into Teznik+1 parts gives parts shorter than 1, one step is removed.
        ' This happens only once. Example: type 20, Uklad 0, L = 1.5 with DraroFen gives 2, then
        ' 1.5/3 = 0.5 < 1, so the result is 1.
        If (L / (Teznik + 1)) < 1 Then Teznik = Teznik - 1


    End Sub


    ''' <summary>
    ''' Fills Zak(1) to Zak(11) with fixed values and writes them to Z_Zakl.dan as four lines of 1,
    ''' 3, 3 and 4 values. OpenMode.Output replaces any existing file.
    ''' </summary>
    Public Sub Utworz_Z_Zakl()

        Zak(1) = 0.1
        Zak(2) = 0.15
        Zak(3) = 0.2
        Zak(4) = 0.2

        Zak(5) = 0.1
        Zak(6) = 0.15
        Zak(7) = 0.1


        Zak(8) = 0.12
        Zak(9) = 0.15
        Zak(10) = 0.1
        Zak(11) = 0.025


        FileOpen(1, Application.StartupPath & "\Z_Zakl.dan", OpenMode.Output)
        Print(1, NaszFor(Zak(1), "#0.00") & vbCrLf)
        Print(1, NaszFor(Zak(2), "#0.00") & "  " & NaszFor(Zak(3), "#0.00") & "  " & NaszFor(Zak(4), "#0.00") & vbCrLf)
        Print(1, NaszFor(Zak(5), "#0.00") & "  " & NaszFor(Zak(6), "#0.00") & "  " & NaszFor(Zak(7), "#0.00") & vbCrLf)
        ' Zak(11) alone is written with three decimals, so 0.025 stays whole. All other values
        ' use two.
        Print(1, NaszFor(Zak(8), "#0.00") & "  " & NaszFor(Zak(9), "#0.00") & "  " & NaszFor(Zak(10), "#0.00") & "  " & NaszFor(Zak(11), "#0.000") & vbCrLf)

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Greys all six section buttons, then marks the one matching TypProf yellow: 11 btnZ, 20 btnU,
    ''' 22 btnC, 23 btnCP, 31 btnS, 32 btnSP. An unknown code leaves all six grey.
    ''' </summary>
    Private Sub Pokaz_Profil()

        btnC.BackColor = Color.Silver
        btnCP.BackColor = Color.Silver
        btnS.BackColor = Color.Silver
        btnSP.BackColor = Color.Silver
        btnU.BackColor = Color.Silver
        btnZ.BackColor = Color.Silver

        Select Case TypProf

            Case 11
                btnZ.BackColor = Color.Yellow
            Case 20
                btnU.BackColor = Color.Yellow
            Case 22
                btnC.BackColor = Color.Yellow
            Case 23
                btnCP.BackColor = Color.Yellow
            Case 31
                btnS.BackColor = Color.Yellow
            Case 32
                btnSP.BackColor = Color.Yellow

        End Select

    End Sub

    ''' <summary>
    ''' Resets all fifteen system buttons to white, then highlights and checks the one for Uklad.
    ''' After that it shows only the systems allowed for TypProf and moves Uklad onto an allowed
    ''' one. Checking a button in code does not raise Click, so the rbtUklad handlers are not
    ''' re-entered.
    ''' </summary>
    Private Sub Pokaz_Uklad()


        rbtUklad0.BackColor = Color.White
        rbtUklad1.BackColor = Color.White
        rbtUklad2.BackColor = Color.White
        rbtUklad3.BackColor = Color.White
        rbtUklad4.BackColor = Color.White
        rbtUklad5.BackColor = Color.White
        rbtUklad6.BackColor = Color.White
        rbtUklad7.BackColor = Color.White
        rbtUklad8.BackColor = Color.White
        rbtUklad9.BackColor = Color.White
        rbtUklad10.BackColor = Color.White
        rbtUklad11.BackColor = Color.White
        rbtUklad12.BackColor = Color.White
        rbtUklad13.BackColor = Color.White
        rbtUklad14.BackColor = Color.White

        Select Case Uklad

            Case 0
                rbtUklad0.BackColor = Color.Yellow
                rbtUklad0.Checked = True
            Case 1
                rbtUklad1.BackColor = Color.Yellow
                rbtUklad1.Checked = True
            Case 2
                rbtUklad2.BackColor = Color.Yellow
                rbtUklad2.Checked = True
            Case 3
                rbtUklad3.BackColor = Color.Yellow
                rbtUklad3.Checked = True
            Case 4
                rbtUklad4.BackColor = Color.Yellow
                rbtUklad4.Checked = True
            Case 5
                rbtUklad5.BackColor = Color.Yellow
                rbtUklad5.Checked = True
            Case 6
                rbtUklad6.BackColor = Color.Yellow
                rbtUklad6.Checked = True
            Case 7
                rbtUklad7.BackColor = Color.Yellow
                rbtUklad7.Checked = True
            Case 8
                rbtUklad8.BackColor = Color.Yellow
                rbtUklad8.Checked = True
            Case 9
                rbtUklad9.BackColor = Color.Yellow
                rbtUklad9.Checked = True
            Case 10
                rbtUklad10.BackColor = Color.Yellow
                rbtUklad10.Checked = True
            Case 11
                rbtUklad11.BackColor = Color.Yellow
                rbtUklad11.Checked = True
            Case 12
                rbtUklad12.BackColor = Color.Yellow
                rbtUklad12.Checked = True
            Case 13
                rbtUklad13.BackColor = Color.Yellow
                rbtUklad13.Checked = True
            Case 14
                rbtUklad14.BackColor = Color.Yellow
                rbtUklad14.Checked = True
        End Select

        Select Case TypProf
            Case 11
                rbtUklad2.Visible = True
                rbtUklad3.Visible = False
                rbtUklad4.Visible = False
                rbtUklad5.Visible = True
                rbtUklad6.Visible = True
                rbtUklad7.Visible = True
                rbtUklad8.Visible = True
                rbtUklad9.Visible = True
                rbtUklad10.Visible = True
                rbtUklad11.Visible = True
                rbtUklad12.Visible = True
                rbtUklad13.Visible = True
                rbtUklad14.Visible = True
                ' Type 11 hides systems 3 and 4, so a saved 3 becomes 14 and a saved 4 becomes 13.
                ' The old button stays yellow but hidden until the next call resets it.
                Select Case Uklad
                    Case 3
                        Uklad = 14
                        rbtUklad14.BackColor = Color.Yellow
                        rbtUklad14.Checked = True
                    Case 4
                        Uklad = 13
                        rbtUklad13.BackColor = Color.Yellow
                        rbtUklad13.Checked = True
                End Select
            Case Else
                rbtUklad2.Visible = True
                rbtUklad3.Visible = True
                rbtUklad4.Visible = True
                rbtUklad5.Visible = False
                rbtUklad6.Visible = False
                rbtUklad7.Visible = False
                rbtUklad8.Visible = False
                rbtUklad9.Visible = False
                rbtUklad10.Visible = False
                rbtUklad11.Visible = False
                rbtUklad12.Visible = False
                rbtUklad13.Visible = False
                rbtUklad14.Visible = False
                ' The other types hide systems 5 to 14 and fold them back onto 1, 2, 3 or 4. For
                ' example, Uklad 10 becomes 3 and Uklad 5 becomes 1.
                Select Case Uklad
                    Case 5
                        Uklad = 1
                        rbtUklad1.BackColor = Color.Yellow
                        rbtUklad1.Checked = True
                    Case 6, 9
                        Uklad = 2
                        rbtUklad2.BackColor = Color.Yellow
                        rbtUklad2.Checked = True
                    Case 7, 10, 12, 14
                        Uklad = 3
                        rbtUklad3.BackColor = Color.Yellow
                        rbtUklad3.Checked = True
                    Case 8, 11, 13
                        Uklad = 4
                        rbtUklad4.BackColor = Color.Yellow
                        rbtUklad4.Checked = True
                End Select

        End Select


    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Each section button stores its TypProf code and redraws both the section marker and the
    ''' system list, which may change Uklad.
    ''' </summary>
    Private Sub btnZ_Click(sender As Object, e As EventArgs) Handles btnZ.Click
        TypProf = 11
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    Private Sub btnU_Click(sender As Object, e As EventArgs) Handles btnU.Click
        TypProf = 20
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    Private Sub btnC_Click(sender As Object, e As EventArgs) Handles btnC.Click
        TypProf = 22
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    Private Sub btnCP_Click(sender As Object, e As EventArgs) Handles btnCP.Click
        TypProf = 23
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    Private Sub btnS_Click(sender As Object, e As EventArgs) Handles btnS.Click
        TypProf = 31
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    Private Sub btnSP_Click(sender As Object, e As EventArgs) Handles btnSP.Click
        TypProf = 32
        Pokaz_Profil()
        Pokaz_Uklad()
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into StalWyb(0). The S390 box does the same for StalWyb(1).
    ''' </summary>
    Private Sub chkS350_CheckedChanged(sender As Object, e As EventArgs) Handles chkS350.CheckedChanged

        If chkS350.Checked Then
            StalWyb(0) = 1
        Else
            StalWyb(0) = 0
        End If
        Pokaz_Wybra()
    End Sub

    Private Sub chkS390_CheckedChanged(sender As Object, e As EventArgs) Handles chkS390.CheckedChanged

        If chkS390.Checked Then
            StalWyb(1) = 1
        Else
            StalWyb(1) = 0
        End If

        Pokaz_Wybra()
    End Sub
    ''' <summary>
    ''' The form has no control box, so this button is its way out. End stops the whole process
    ''' right after closing, including any other open forms.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Each system button stores its number in Uklad. Pokaz_Uklad may then replace it if that
    ''' system is not allowed for the current section.
    ''' </summary>
    Private Sub rbtUklad0_Click(sender As Object, e As EventArgs) Handles rbtUklad0.Click
        Uklad = 0
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad1_Click(sender As Object, e As EventArgs) Handles rbtUklad1.Click
        Uklad = 1
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad2_Click(sender As Object, e As EventArgs) Handles rbtUklad2.Click
        Uklad = 2
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad3_Click(sender As Object, e As EventArgs) Handles rbtUklad3.Click
        Uklad = 3
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad4_Click(sender As Object, e As EventArgs) Handles rbtUklad4.Click
        Uklad = 4
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad5_Click(sender As Object, e As EventArgs) Handles rbtUklad5.Click
        Uklad = 5
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad6_Click(sender As Object, e As EventArgs) Handles rbtUklad6.Click
        Uklad = 6
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad7_Click(sender As Object, e As EventArgs) Handles rbtUklad7.Click
        Uklad = 7
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad8_Click(sender As Object, e As EventArgs) Handles rbtUklad8.Click
        Uklad = 8
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad9_Click(sender As Object, e As EventArgs) Handles rbtUklad9.Click
        Uklad = 9
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad10_Click(sender As Object, e As EventArgs) Handles rbtUklad10.Click
        Uklad = 10
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad11_Click(sender As Object, e As EventArgs) Handles rbtUklad11.Click
        Uklad = 11
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad12_Click(sender As Object, e As EventArgs) Handles rbtUklad12.Click
        Uklad = 12
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad13_Click(sender As Object, e As EventArgs) Handles rbtUklad13.Click
        Uklad = 13
        Pokaz_Uklad()
    End Sub

    Private Sub rbtUklad14_Click(sender As Object, e As EventArgs) Handles rbtUklad14.Click
        Uklad = 14
        Pokaz_Uklad()
    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub

    ''' <summary>
    ''' Szuka 2: reads and validates the screen, writes the input files, runs ZETGDPP.exe and shows
    ''' the results dialog when at least one purlin is found.
    ''' </summary>
    Private Sub btnSzukaj2_Click(sender As Object, e As EventArgs) Handles btnSzukaj2.Click
        Szuka = 2
        Kontynuacja = True
        Czytaj_ekr()
        ' Every BladStyl value leads to the same exit. A failed screen read always stops here,
        ' before any files are written.
        If Kontynuacja = False Then
            Select Case BladStyl
                Case 2
                    Exit Sub

                Case Else
                    Exit Sub

            End Select
        End If

        TrybTarczy = 0

        ' The settings are written before the external program runs, so it sees the current screen
        ' values.
        Call Zapisz_cfg()
        Call Zapisz_dlaMG(0)

        ' Shell with Wait True blocks this form, with the window hidden, until ZETGDPP.exe exits.
        ' Only after that is DP_ZGI.txt read.
        Shell("""" & Application.StartupPath & "\ZETGDPP.exe"" ""KK""", vbHide, True)
        Beep()

        FileOpen(1, Application.StartupPath & "\DP_ZGI.txt", OpenMode.Input)
        ' The first item of DP_ZGI.txt is the number of purlins found.
        Input(1, liczbaMG)
        FileClose(1)

        If liczbaMG < 1 Then
            Kontynuacja = False
        Else
            If Kontynuacja Then DP5_Wyniki.ShowDialog()
            ' If the results dialog leaves Kontynuacja False, this form closes as well.
            If Kontynuacja = False Then Close()
        End If


    End Sub

    ''' <summary>
    ''' Szuka 1: the same sequence as btnSzukaj2, differing only in the mode flag passed through
    ''' Szuka.
    ''' </summary>
    Private Sub btnSzukaj1_Click(sender As Object, e As EventArgs) Handles btnSzukaj1.Click
        Szuka = 1
        Kontynuacja = True
        Czytaj_ekr()

        If Kontynuacja = False Then
            Select Case BladStyl
                Case 2
                    Exit Sub
                Case 3
                    Exit Sub

                Case Else
                    Exit Sub
            End Select
        End If

        TrybTarczy = 0


        Call Zapisz_cfg()
        Call Zapisz_dlaMG(0)

        Shell("""" & Application.StartupPath & "\ZETGDPP.exe"" ""KK""", vbHide, True)
        Beep()

        FileOpen(1, Application.StartupPath & "\DP_ZGI.txt", OpenMode.Input)
        Input(1, liczbaMG)
        FileClose(1)
        If liczbaMG < 1 Then
            Kontynuacja = False
        Else
            If Kontynuacja Then DP5_Wyniki.ShowDialog()
            If Kontynuacja = False Then Close()
        End If

    End Sub

    ''' <summary>
    ''' Szuka 3: the selection dialog runs first. Kontynuacja is not reset beforehand, so whether
    ''' the screen is read depends on the value it holds when that dialog closes.
    ''' </summary>
    Private Sub btnWybrana_Click(sender As Object, e As EventArgs) Handles btnWybrana.Click
        Szuka = 3

        DP6_Wybplatwio.ShowDialog()

        If Kontynuacja Then Czytaj_ekr() Else Exit Sub

        If Kontynuacja = False Then Exit Sub

        TrybTarczy = 0


        Call Zapisz_cfg()
        Call Zapisz_dlaMG(0)

        Shell("""" & Application.StartupPath & "\ZETGDPP.exe"" ""KK""", vbHide, True)
        Beep()

        FileOpen(1, Application.StartupPath & "\DP_ZGI.txt", OpenMode.Input)
        Input(1, liczbaMG)
        FileClose(1)

        ' Here the test is below 0, so a count of 0 still opens the results dialog.
        If liczbaMG < 0 Then
            Kontynuacja = False
        Else
            If Kontynuacja Then DP5_Wyniki.ShowDialog()
            If Kontynuacja = False Then Close()
        End If


    End Sub

    ''' <summary>
    ''' Only the button that becomes checked changes the flags. The one being unchecked also raises
    ''' CheckedChanged but does nothing.
    ''' </summary>
    Private Sub rbtPokry1_CheckedChanged(sender As Object, e As EventArgs) Handles rbtPokry1.CheckedChanged
        If rbtPokry1.Checked = True Then
            iWelna = 1
            iDraroFen = 0
        End If
    End Sub

    Private Sub rbtPokry0_CheckedChanged(sender As Object, e As EventArgs) Handles rbtPokry0.CheckedChanged

        If rbtPokry0.Checked = True Then
            iWelna = 0
            iDraroFen = 0
        End If
    End Sub

    Private Sub rbtPokry2_CheckedChanged(sender As Object, e As EventArgs) Handles rbtPokry2.CheckedChanged

        If rbtPokry2.Checked = True Then
            iWelna = 0
            iDraroFen = 1
        End If
    End Sub
End Class
