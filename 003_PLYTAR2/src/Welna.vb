Public Class Welna
    ''' <summary>
    ''' Language index read from JALLETOR.cfg: 0 selects Polish captions, 1 English, 2 Russian; any other
    ''' value keeps the designer texts.
    ''' </summary>
    Dim Jezyk As Integer
    ''' <summary>
    ''' IndexNaz is one position shared by both panel-name lists, so switching between roof and wall
    ''' keeps the same position; IndexGr is the lining list position.
    ''' </summary>
    Dim IndexNaz, IndexGr As Integer
    ''' <summary>
    ''' nk is the number of fastener pairs (1 or 2), and Zamoc_fund is 1 when foundation fixing is
    ''' checked and 0 otherwise.
    ''' </summary>
    Dim nf, nk, nty, mty, Zamoc_fund As Integer
    Dim kv, kv_kres, L, Si, twewn As Single
    ''' <summary>
    ''' Only indices 1 and 2 are used: ck(1) is fixed at the 1070 shown in the disabled TextBox3,
    ''' and ck(2) comes from TextBox4.
    ''' </summary>
    Dim ck(2) As Single
    ''' <summary>
    ''' Panel holds "D" for roof panels and "S" for wall panels; every branch on panel type tests
    ''' these letters.
    ''' </summary>
    Dim Panel, NazwaPL, Nazwa_Plyty As String

    ''' <summary>
    ''' Parses Txt into a Single whatever decimal separator the user typed, returning 0 with a
    ''' warning on empty or unparsable text; Txt is ByRef and its separators are rewritten in place.
    ''' </summary>
    Private Function CzytajSng(ByRef Txt As String)

        ' Konwertuje STRING na SINGLE, odporna na bledny przecinek ...

        Dim Rozd As Integer
        ' Rozd:=1 -> separator jest przecinkiem
        ' Rozd:=0 -> separator jest kropką

        Dim Liczba As String
        Dim Kom As String
        Kom = "Podany ciąg znaków nie tworzy liczby"
        Kom = Kom & vbCrLf & "Przyjęto wartość ZERO"

        On Error GoTo Nieliczba

        ' Formatting 1.2 with "#.#" reveals the current culture's separator: "1.2" sets Rozd to 0,
        ' "1,2" sets Rozd to 1.
        Liczba = Format(1.2, "#.#")
        If Mid(Liczba, 2, 1) = "." Then Rozd = 0 Else Rozd = 1

        If Txt = "" Or Liczba = " " Then
            MsgBox("Puste pole - Przyjęto wartość ZERO", vbExclamation Or vbOKOnly, "UWAGA")
            CzytajSng = 0
            Exit Function
        End If

        ' z przecinka zrobi kropke i na odwrot
        ' Each separator is swapped to the culture's one so CSng accepts it, e.g. "0,50" becomes
        ' "0.50" under a dot culture and reads as 0.5.
        For n = 1 To Len(Txt)
            Select Case Rozd
                Case 0  ' separator dziesiętny jest kropka to przerabiamy na kropke
                    If Mid(Txt, n, 1) = "," Then
                        Mid(Txt, n, 1) = "."
                    End If
                Case 1  ' separator dziesiętny jest przecinek, przerabiamy kropki na przecinki
                    If Mid(Txt, n, 1) = "." Then
                        Mid(Txt, n, 1) = ","
                    End If
            End Select
        Next
        Return CSng(Txt)

' Any conversion error jumps here through On Error; the result is set to 0 and the warning shown,
' the second time with the error number appended.
Nieliczba:
        MsgBox(Kom, vbExclamation Or vbOKOnly, "UWAGA!")
        CzytajSng = 0
        MsgBox(Kom & " " & Format(Err.Number, ""), vbExclamation Or vbOKOnly, "UWAGA!")

    End Function

    ''' <summary>
    ''' Numbers written to PLY.cfg always get a dot separator: 1144.9 with "#####0.0" gives "1144.9"
    ''' even where Format yields "1144,9".
    ''' </summary>
    Private Function NaszFor(ByRef liczba As Single, ByVal arob As String)
        NaszFor = Replace(Format(liczba, arob), ",", ".")

    End Function

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Reads the inputs, computes Si, writes every choice to PLY.cfg in the order Welna_Load reads
    ''' them back, sets the PLYKon.txt flag to 1 and closes.
    ''' </summary>
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        'UWZGL. IM OKL. WEWNEW. podnosna obliczeniowa ... 
        twewn = CzytajSng(cmbGrubo.Text)
        ' okr. licz. liczby plyt na dlugosci
        nty = Int(L / 1.15 + 0.5)
        mty = CzytajSng(TextBox2.Text)

        ' ck(2) and nf are refreshed only when the second pair or foundation fixing is active;
        ' otherwise the last value is kept and still written to the file. Like the lining, an
        ' empty or non-numeric box gives the warning and counts as zero.
        If nk = 2 Then ck(2) = CzytajSng(TextBox4.Text)
        If Zamoc_fund = 1 Then nf = CzytajSng(TextBox5.Text)


        ' ... SI (w jednostkach tony/kratki)
        Si = 0
        ck(1) = 1070
        ' Sum of squared pair spacings: one pair gives 1070² = 1144900, and a second pair of 350
        ' adds 122500 for 1267400.
        For i = 1 To nk
            Si = Si + ck(i) ^ 2
        Next
        ' The thresholds sit just above the list values, so 0.40, 0.50, 0.60 and 0.70 give kv 1.9,
        ' 2.3, 2.76 and 3.13; any typed value above 0.61 gets 3.13.
        Select Case twewn
            Case Is <= 0.41
                kv = 1.9      'liczba belek ktorym przekazuje sile rozwarcia
            Case Is <= 0.51
                kv = 2.3
            Case Is <= 0.61
                kv = 2.76
            Case Else
                kv = 3.13
        End Select
        ' One pair with twewn 0.50 gives 0.5 × 1144900 × 2.3 / 1150 = 1144.9.
        Si = 0.5 * Si * kv / 1150
        ' uwzgl. zamocowania fundamentowego (dodatki Si)
        If Panel = "S" And Zamoc_fund = 1 Then
            kv_kres = 1 / (1 / kv + mty / kv)
            Si = Si + nf * kv_kres * (nty * 1150 / 3.141592) ^ 2 / 1150
        End If

        Select Case Panel
            Case "D"
                Nazwa_Plyty = cmbNazwaD.SelectedItem.ToString()

            Case "S"
                Nazwa_Plyty = cmbNazwaS.SelectedItem.ToString()

        End Select


        ' Each numeric line is a value, a comma and a label; Welna_Load reads the value with Input
        ' and drops the label with LineInput, so order and format must match it.
        FileOpen(2, Application.StartupPath & "\PLY.cfg", OpenMode.Output)
        Print(2, Panel & vbNewLine)
        Print(2, IndexNaz & ",nr_nazwy" & vbNewLine)
        Print(2, IndexGr & ",nr_grub" & vbNewLine)
        Print(2, nty & ",Ile_plyt" & vbNewLine)
        Print(2, mty & ",Ile_plat" & vbNewLine)
        Print(2, nk & ",Ile_parpp" & vbNewLine)
        Print(2, Zamoc_fund & ",Zamoc_fund" & vbNewLine)
        Print(2, ck(2) & ",ck2" & vbNewLine)
        Print(2, nf & ",nf" & vbNewLine)
        ' Płyta jest panelem konc. pionowym wiec można wyznaczyć SiPL
        Print(2, NaszFor(Si, "#####0.0") & vbNewLine)


        Print(2, NaszFor(twewn, "#0.00") & vbNewLine)

        Print(2, Nazwa_Plyty & vbNewLine)

        FileClose(2)
        ' The flag is 1 here and 0 in btnWroc_Click, recording whether the dialog was left by
        ' continue or back.
        FileOpen(2, Application.StartupPath & "\PLYKon.txt", OpenMode.Output)
        Print(2, "1")
        FileClose(2)
        Me.Close()
    End Sub

    Private Sub Welna_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FileOpen(2, Application.StartupPath & "\JALLETOR.cfg", OpenMode.Input)
        Input(2, Jezyk)

        Dim tekst As String

        ' The first LineInput drops the rest of the language line and the loop skips three more,
        ' so L is the next value read.
        tekst = LineInput(2)
        For i = 1 To 3
            tekst = LineInput(2)
        Next

        Input(2, L)


        FileClose(2)

        Select Case Jezyk
            Case 0
                Me.Text = "Płyty wielowarstwowe z rdzeniem z wełny mineralnej"
                btnWroc.Text = "wróć"
                btnDalej.Text = "dalej"
                RadioButton1.Text = "Płyty dachowe"
                RadioButton2.Text = "Płyty ścienne"
                Label4.Text = "Grubość okładziny wewnętrznej [mm]"
                Label8.Text = "Liczba belek stęzonych płytą"
                Label10.Text = "Liczba par łaczników płyta/płatew"
                Label11.Text = "Rozstaw łaczników w parze [mm]"
                Label12.Text = "1. para"
                Label13.Text = "2. para"
                chkFundam.Text = "Płyta jest zamocowana w fundamencie"
                Label15.Text = "Liczba łączników panel/fundament"


            Case 1, 3
                Me.Text = "Multilayer slabs with mineral wool core"
                btnWroc.Text = "back"
                btnDalej.Text = "continue"
                RadioButton1.Text = "Roof slabs"
                RadioButton2.Text = "Wall slabs"
                Label4.Text = "Thickness of internal lining [mm]"
                Label8.Text = "Number of beams braced with slab"
                Label10.Text = "Number of slab/purlin fastener pairs"
                Label11.Text = "Fasteners spacing in each pair [mm]"
                Label12.Text = "1. pair"
                Label13.Text = "2. pair"
                chkFundam.Text = "Panel is fixed in the foundation"
                Label15.Text = "Number of slab/foundation fasteners"

            Case 2
                Me.Text = "Многослойные панелии со стрежнем из минеральной шерсти"
                btnWroc.Text = "вернись"
                btnDalej.Text = "дальше"
                RadioButton1.Text = "Кровельные панели"
                RadioButton2.Text = "Фасадные панели"
                Label4.Text = "Толщина внутреннoй облицовки [mm]"
                Label8.Text = "Число балок связаных панелей"
                Label10.Text = "Число пар соединителей панель / прогон"
                Label11.Text = "Расстояние соединителей в паре [mm]"
                Label12.Text = "1. пара"
                Label13.Text = "2. пара"
                chkFundam.Text = "Панель закреплена в фундаменте"
                Label15.Text = "Число соединителей панель/фундамент"

        End Select


        FileOpen(2, Application.StartupPath & "\PLY.cfg", OpenMode.Input)

        Input(2, Panel)
        Input(2, IndexNaz)
        tekst = LineInput(2)
        Input(2, IndexGr)
        tekst = LineInput(2)
        Input(2, nty)
        tekst = LineInput(2)
        Input(2, mty)
        tekst = LineInput(2)
        Input(2, nk)
        tekst = LineInput(2)
        Input(2, Zamoc_fund)
        tekst = LineInput(2)
        ' This extra LineInput skips the ck2 line, so TextBox4 keeps its designer value rather
        ' than the saved spacing.
        tekst = LineInput(2)
        Input(2, nf)
        tekst = LineInput(2)
        FileClose(2)
        ' IndexGr and IndexNaz index the lists directly, so a saved value outside 0–3 for
        ' thickness or 0–4 for names raises an error.
        cmbGrubo.Text = cmbGrubo.Items.Item(IndexGr).ToString()
        TextBox2.Text = Format(mty, "")


        Select Case Panel
            Case "D"
                ' Checking the button raises RadioButton1_CheckedChanged, which also sets Panel
                ' and shows the roof-name list.
                RadioButton1.Checked = True
                cmbNazwaD.Text = cmbNazwaD.Items.Item(IndexNaz).ToString()
                ' kazdy modul wewn. tr. ( stosowane tez do wew. przeg.) io ich nazwy
                chkFundam.Enabled = False
                GroupBox3.Enabled = False
            Case "S"
                RadioButton2.Checked = True
                cmbNazwaS.Text = cmbNazwaS.Items.Item(IndexNaz).ToString()
                chkFundam.Enabled = True
                If Zamoc_fund = -1 Then GroupBox3.Enabled = True Else GroupBox3.Enabled = False

        End Select


        Select Case nk

            Case 1
                RadioButton3.Checked = True
            Case 2
                RadioButton4.Checked = True

        End Select

        ' Setting chkFundam.Checked raises chkFundam_CheckedChanged when the state changes, which
        ' resets Zamoc_fund to 1 or 0 and updates GroupBox3.
        TextBox5.Text = Format(nf, "")
        If Zamoc_fund = 0 Then
            chkFundam.Checked = False
        Else
            chkFundam.Checked = True

        End If

    End Sub

    ''' <summary>
    ''' Closes without writing PLY.cfg, so the previously saved settings stay in the file.
    ''' </summary>
    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click
        FileOpen(2, Application.StartupPath & "\PLYKon.txt", OpenMode.Output)
        Print(2, "0")
        FileClose(2)
        Me.Close()
    End Sub



    ''' <summary>
    ''' Shows the roof-name list at the shared IndexNaz and disables foundation fixing; the wall
    ''' handler below does the same for "S".
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        Panel = "D"
        cmbNazwaS.Visible = False
        cmbNazwaD.Visible = True
        cmbNazwaD.Text = cmbNazwaD.Items.Item(IndexNaz).ToString()
        chkFundam.Enabled = False
        GroupBox3.Enabled = False

    End Sub


    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        Panel = "S"
        cmbNazwaD.Visible = False
        cmbNazwaS.Visible = True
        cmbNazwaS.Text = cmbNazwaS.Items.Item(IndexNaz).ToString()
        chkFundam.Enabled = True
        If Zamoc_fund = 1 Then GroupBox3.Enabled = True Else GroupBox3.Enabled = False

    End Sub

    ''' <summary>
    ''' Both list handlers write the same IndexNaz, which the radio-button handlers reuse to select
    ''' the matching position in the other list.
    ''' </summary>
    Private Sub cmbNazwaS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNazwaS.SelectedIndexChanged
        IndexNaz = cmbNazwaS.SelectedIndex
        NazwaPL = cmbNazwaS.SelectedItem.ToString()
    End Sub

    Private Sub cmbNazwaD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNazwaD.SelectedIndexChanged
        IndexNaz = cmbNazwaD.SelectedIndex
        NazwaPL = cmbNazwaD.SelectedItem.ToString()
    End Sub

    ''' <summary>
    ''' IndexGr is what gets saved; twewn is parsed again in btnDalej_Click before use.
    ''' </summary>
    Private Sub cmbGrubo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrubo.SelectedIndexChanged
        IndexGr = cmbGrubo.SelectedIndex
        twewn = CzytajSng(cmbGrubo.Text)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    ''' <summary>
    ''' With one pair the second spacing box is disabled, and ck(2) is neither read nor added to Si.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        nk = 1
        Label13.Enabled = False
        TextBox4.Enabled = False
    End Sub


    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        nk = 2
        Label13.Enabled = True
        TextBox4.Enabled = True
    End Sub


    ''' <summary>
    ''' Zamoc_fund follows the check box as 1 or 0, and btnDalej_Click tests it before reading nf
    ''' and adding the foundation term.
    ''' </summary>
    Private Sub chkFundam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFundam.CheckedChanged

        If chkFundam.Checked Then
            Zamoc_fund = 1
            GroupBox3.Enabled = True
        Else
            Zamoc_fund = 0
            GroupBox3.Enabled = False
        End If

        ' Jeżeli panel pionowy jest zamocowany w fundamencie -to wartości nf jest przypisywana w GroupBox3
        If Panel = "D" Then GroupBox3.Enabled = False
    End Sub


End Class
