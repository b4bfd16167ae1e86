Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class JALLETOR_Tarcza


    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Profile file base name built in the load loop, such as "BP10" on the first pass; Pokaz_t
    ''' declares a local of the same name that hides this field.
    ''' </summary>
    Private Nazwabl As String
    Private Nazwar As String
    ''' <summary>
    ''' Folder "Blachy" under the application startup path; every data file this class reads comes
    ''' from there.
    ''' </summary>
    Private Sciezka As String

    ''' <summary>
    ''' Thicknesses of the current profile. Pokaz_t fills them from index 1, so the 1-based Wybr_tnr
    ''' indexes them directly and element 0 stays unused.
    ''' </summary>
    Dim tlok(13) As Single
    Private Sub JALLETOR_Tarcza_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Jezyk selects the caption set: 0 Polish, 1 English, 2 Russian; any other value leaves
        ' the designer texts in place.
        Select Case Jezyk
            Case 0
                Me.Text = "Blacha - dane"
                Label1.Text = "Wskaż typ blachy i jej grubość"
                Label2.Text = "Łączniki"
                rbtFalda0.Text = "w każdej fałdzie"
                rbtFalda1.Text = "w co drugiej fałdzie"
            Case 1
                Me.Text = "Steel sheet - data"
                Label1.Text = "Pick sheet type and its thickness"
                Label2.Text = "Connectors"
                rbtFalda0.Text = "in each rib"
                rbtFalda1.Text = "in every second rib"
            Case 2
                Me.Text = "Лист - данные"
                Label1.Text = "Выбери тип листа и его толщину"
                Label2.Text = "Соединители"
                rbtFalda0.Text = "в каждой складке"
                rbtFalda1.Text = "в каждой второй складке"
        End Select

        ' The same Jezyk index picks the button image, so languages 0 to 2 use the first three
        ' images of the list.
        btnDalej.Image = imlPrzyciski.Images.Item(Jezyk)

        Dim i As Integer
        cmbBlachy.Items.Clear()
        Sciezka = Application.StartupPath & "\Blachy\"
        ' Reads the identifier from the head of files BP10 to BP42 (9 + i formatted to two
        ' digits), so combo index k is profile number k + 1.
        For i = 1 To 33
            Nazwabl = "BP" & VB.Format((9 + i), "00")
            Nazwar = Sciezka & Nazwabl & ".dan"
            FileOpen(1, Nazwar, OpenMode.Input)

            Input(1, Ident)
            cmbBlachy.Items.Add(Ident)
            FileClose(1)
        Next
        ' Fills the thickness list before any profile is selected; in mode 0 this loads BP19.
        Pokaz_t()

        ' Mode 0 loads defaults and mode 1 restores the values saved by btnDalej_Click. Assigning
        ' Text to a drop-down list selects the matching item, which raises SelectedIndexChanged
        ' and so reloads the thicknesses through cmbBlachy_SelectedIndexChanged.
        Select Case TrybTarczy
            Case 0
                TextBox1.Text = "8000"
                TextBox2.Text = "2500"
                rbtFalda0.Checked = True
                ' Index 10 is profile number 11, read from file BP20.
                cmbBlachy.Text = cmbBlachy.Items(10).ToString
            Case 1
                TextBox1.Text = VB.Format(Int(broof), "")
                TextBox2.Text = VB.Format(Int(abl), "")

                If Szycie = 1.0# Then rbtFalda0.Checked = True Else rbtFalda1.Checked = True

                ' Keeps the zero-based item lookup below at index 0 or above when no profile was
                ' stored yet.
                If Wybr_bla_nr < 1 Then Wybr_bla_nr = 1
                cmbBlachy.Text = cmbBlachy.Items(Wybr_bla_nr - 1).ToString
        End Select
    End Sub


    ''' <summary>
    ''' Rebuilds cmbGrubosci and tlok from a profile file. The first line is the identifier and the
    ''' next field is the count of thickness rows. Four lines are then skipped, and each row gives a
    ''' thickness followed by a value that is read and discarded.
    ''' </summary>
    Sub Pokaz_t()
        Dim i As Integer
        Dim len As Integer
        Dim s As Single
        Dim Temp As String
        Dim Sciezka As String
        Dim Nazwabl As String

        cmbGrubosci.Items.Clear()
        Sciezka = Application.StartupPath & "\Blachy\"

        If TrybTarczy > 0 Then
            Nazwabl = "BP" & VB.Format((9 + Nr_wybr_blachy), "00") & ".dan"

            FileOpen(1, Sciezka & Nazwabl, OpenMode.Input)

            Ident = LineInput(1)

            Input(1, len)
            Temp = LineInput(1)
            Temp = LineInput(1)
            Temp = LineInput(1)
            Temp = LineInput(1)


            For i = 1 To len
                Input(1, tlok(i))
                Input(1, s)

                cmbGrubosci.Items.Add(VB.Format(tlok(i), "#0.00"))
            Next
            FileClose(1)
            ' Clamps the remembered thickness number so a choice made in a profile with more rows
            ' still fits; with 5 rows a saved 7 becomes 5.
            If Wybr_tnr > len Then Wybr_tnr = len
            cmbGrubosci.Text = cmbGrubosci.Items(Wybr_tnr - 1).ToString
        Else
            FileOpen(1, Sciezka & "BP19.dan", OpenMode.Input)

            Ident = LineInput(1)
            Input(1, len)
            Temp = LineInput(1)
            Temp = LineInput(1)
            Temp = LineInput(1)
            Temp = LineInput(1)


            For i = 1 To len
                Input(1, tlok(i))
                Input(1, s)
                cmbGrubosci.Items.Add(VB.Format(tlok(i), "#0.00"))
            Next
            FileClose(1)
            ' The default thickness is the third row.
            cmbGrubosci.Text = cmbGrubosci.Items(2).ToString
        End If

    End Sub

    ''' <summary>
    ''' This handler and rbtFalda1_CheckedChanged set the same multiplier: 1.0 for every rib and 0.2
    ''' otherwise. Because of this, the value agrees whichever handler fires last.
    ''' </summary>
    Private Sub rbtFalda0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbtFalda0.CheckedChanged
        If rbtFalda0.Checked = True Then
            Szycie = 1.0#
        Else
            Szycie = 0.2!
        End If
    End Sub
    Private Sub btnDalej_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDalej.Click
        Dim wybr_bla As String
        Dim sc As String
        Dim i As Integer

        TrybTarczy = 1
        abl = CzytajSng(TextBox2.Text)
        broof = CzytajSng(TextBox1.Text)

        wybr_bla = "BP" & VB.Format((9 + Nr_wybr_blachy), "00")
        sc = Application.StartupPath & "\Blachy\"
        FileOpen(1, sc & wybr_bla & ".dan", OpenMode.Input)
        Ident = LineInput(1)
        FileClose(1)

        ' Reads Wybr_tnr successive values from the companion "p" file. Ie keeps only the last
        ' one, so with Wybr_tnr = 3 it holds the third value.
        FileOpen(1, sc & wybr_bla & "p.dan", OpenMode.Input)
        For i = 1 To Wybr_tnr


            Input(1, Ie)
        Next
        FileClose(1)


        ' Rib height by profile number; the default profile 11 gives 35.
        Select Case Nr_wybr_blachy

            Case 1, 6
                hbl = 20.0#
            Case 2, 3, 8 To 11
                hbl = 35.0#
            Case 4, 5, 13, 14
                hbl = 45.0#
            Case 7
                hbl = 25.0#
            Case 12, 16
                hbl = 40.0#
            Case 15, 18
                hbl = 55.0#
            Case 17, 26
                hbl = 50.0#
            Case 19, 27
                hbl = 60.0#
            Case 20, 28
                hbl = 78.0#
            Case 21, 29
                hbl = 90.0#
            Case 22, 30
                hbl = 130.0#
            Case 23, 31
                hbl = 135.0#
            Case 24, 32
                hbl = 150.0#
            Case 25, 33
                hbl = 155.7#

        End Select

        ' Worked example with the defaults b = 8000 and s = 2500, every rib, hbl = 35 and tbl =
        ' 1.0: 1 × 1 × (50 + 10 × 20) × 2500 / 35 ≈ 17857.
        S = Szycie * tbl ^ (1.5) * (50 + 10 * broof ^ (1 / 3)) * abl / hbl

        ' Saved so that the next opening in mode 1 reselects this profile.
        Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Oblicz_Tar = True
        TrybTarczy = 1
        Kontynuacja = True
        Me.Close()

    End Sub


    Private Sub rbtFalda1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbtFalda1.CheckedChanged
        If rbtFalda1.Checked = True Then
            Szycie = 0.2!
        Else
            Szycie = 1.0#
        End If
    End Sub

    ''' <summary>
    ''' Converts the zero-based selection to the 1-based Wybr_tnr and loads the matching thickness
    ''' into tbl, which btnDalej_Click raises to the power 1.5.
    ''' </summary>
    Private Sub cmbGrubosci_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrubosci.SelectedIndexChanged
        Wybr_tnr = cmbGrubosci.SelectedIndex + 1
        tbl = tlok(Wybr_tnr)
    End Sub

    Private Sub cmbBlachy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBlachy.SelectedIndexChanged
        TrybTarczy = 1
        Nr_wybr_blachy = cmbBlachy.SelectedIndex + 1
        Pokaz_t()
    End Sub

    Private Sub btnWroc_Click(sender As Object, e As EventArgs) Handles btnWroc.Click
        Kontynuacja = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the SelectedIndexChanged handler, this one also stores Wybr_bla_nr.
    ''' </summary>
    Private Sub cmbBlachy_Click(sender As Object, e As EventArgs) Handles cmbBlachy.Click
        TrybTarczy = 1
        Nr_wybr_blachy = cmbBlachy.SelectedIndex + 1
        Wybr_bla_nr = cmbBlachy.SelectedIndex + 1
        Pokaz_t()
    End Sub

    Private Sub cmbGrubosci_Click(sender As Object, e As EventArgs) Handles cmbGrubosci.Click
        Wybr_tnr = cmbGrubosci.SelectedIndex + 1
        tbl = tlok(Wybr_tnr)
    End Sub
End Class
