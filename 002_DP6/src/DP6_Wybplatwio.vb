Option Explicit On 
Option Strict On
''' <summary>
''' The dialog shares state only through DP6_Module. It reads Jezyk, TypProf and Uklad, reads and
''' writes Wybr_platew and Wybr_t, and writes Wybr_platew_naz, Kontynuacja and Userteznik. Because
''' the two indexes are stored in the module, reopening the dialog restores the last profile and
''' thickness.
''' </summary>
Public Class DP6_Wybplatwio
    ''' <summary>
    ''' Load sets the texts for the language, fills the profile list for the family, restores the
    ''' stored profile index and then builds the thickness list for that profile. TypProf must be
    ''' one of the listed family codes so that the profile list is not empty when an item is read
    ''' from it.
    ''' </summary>
    Private Sub DP6_Wybplatwio_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Jezyk 0 gives Polish and 2 gives Russian. Codes 1, 3 and 4 all get the same English
        ' texts.
        Select Case DP6_Module.Jezyk
            Case 0
                Me.Text = ("Wybór płatwi")
                Label1.Text = ("Wybierz profil i jego grubość")
                btnWroc.Text = ("wróć")
            Case 1 'ang
                Me.Text = ("Choise of purlin")
                Label1.Text = ("Choose profile and its thickness")
                btnWroc.Text = ("back")
            Case 2 'ros
                Me.Text = ("Выбери прогона")
                Label1.Text = ("Выбери профиль и его толщину")
                btnWroc.Text = ("вернись")
            Case 3
                Me.Text = ("Choise of purlin")
                Label1.Text = ("Choose profile and its thickness")
                btnWroc.Text = ("back")
            Case 4
                Me.Text = ("Choise of purlin")
                Label1.Text = ("Choose profile and its thickness")
                btnWroc.Text = ("back")
        End Select
        ' The continue button has no text, so its image carries the language. Image index n of
        ' imlPrzyciski is used for Jezyk n, so the first five images must stay in language-code
        ' order.
        btnDalej.Image = imlPrzyciski.Images.Item(DP6_Module.Jezyk)

        cmbPlatwie.Items.Clear()
        ' The position of each name in these lists is the index that Pokaz_tJALLETOR tests.
        ' Inserting or reordering a name shifts every later index, and that profile then gets the
        ' wrong thickness list.
        Select Case DP6_Module.TypProf
            Case 11
                cmbPlatwie.Items.Add("Z100x53/48")
                cmbPlatwie.Items.Add("Z150x53/48")
                cmbPlatwie.Items.Add("Z200x53/48")
                cmbPlatwie.Items.Add("Z280x53/48")
                cmbPlatwie.Items.Add("Z200x55/48")
                cmbPlatwie.Items.Add("Z280x55/48")
                cmbPlatwie.Items.Add("Z100x68/60")
                cmbPlatwie.Items.Add("Z150x68/60")
                cmbPlatwie.Items.Add("Z180x68/60")
                cmbPlatwie.Items.Add("Z200x68/60")
                cmbPlatwie.Items.Add("Z250x68/60")
                cmbPlatwie.Items.Add("Z250x75/65")
                cmbPlatwie.Items.Add("Z280x75/65")
                cmbPlatwie.Items.Add("Z300x75/65")
                cmbPlatwie.Items.Add("Z350x75/65")
                cmbPlatwie.Items.Add("Z400x75/65")
                cmbPlatwie.Items.Add("Z280x85/75")
                cmbPlatwie.Items.Add("Z350x85/75")
                cmbPlatwie.Items.Add("Z400x85/75")
            Case 20
                cmbPlatwie.Items.Add("U100x60")
                cmbPlatwie.Items.Add("U150x48")
                cmbPlatwie.Items.Add("U150x60")
                cmbPlatwie.Items.Add("U200x48")
                cmbPlatwie.Items.Add("U200x60")
                cmbPlatwie.Items.Add("U250x65")
                cmbPlatwie.Items.Add("U300x75")
                cmbPlatwie.Items.Add("U350x64")
                cmbPlatwie.Items.Add("U400x63")
            Case 22
                cmbPlatwie.Items.Add("C100x48")
                cmbPlatwie.Items.Add("C150x48")
                cmbPlatwie.Items.Add("C200x48")
                cmbPlatwie.Items.Add("C250x48")
                cmbPlatwie.Items.Add("C280x48")
                cmbPlatwie.Items.Add("C300x48")
                cmbPlatwie.Items.Add("C100x60")
                cmbPlatwie.Items.Add("C150x60")
                cmbPlatwie.Items.Add("C200x60")
                cmbPlatwie.Items.Add("C250x60")
                cmbPlatwie.Items.Add("C280x60")
                cmbPlatwie.Items.Add("C300x60")
                cmbPlatwie.Items.Add("C350x60")
                cmbPlatwie.Items.Add("C400x60")
                cmbPlatwie.Items.Add("C280x75")
                cmbPlatwie.Items.Add("C350x75")
                cmbPlatwie.Items.Add("C400x75")
            Case 23
                cmbPlatwie.Items.Add("C+200")
                cmbPlatwie.Items.Add("C+250")
                cmbPlatwie.Items.Add("C+300")
                cmbPlatwie.Items.Add("C+350")
                cmbPlatwie.Items.Add("C+400")
            Case 31
                cmbPlatwie.Items.Add("S140x70")
                cmbPlatwie.Items.Add("S170x70")
                cmbPlatwie.Items.Add("S200x70")
                cmbPlatwie.Items.Add("S230x70")
                cmbPlatwie.Items.Add("S260x70")
                cmbPlatwie.Items.Add("S300x70")
                cmbPlatwie.Items.Add("S350x70")
            Case 32
                cmbPlatwie.Items.Add("S+200")
                cmbPlatwie.Items.Add("S+230")
                cmbPlatwie.Items.Add("S+260")
                cmbPlatwie.Items.Add("S+300")
                cmbPlatwie.Items.Add("S+350")
        End Select
        ' Userteznik is reset to 0 on every load, before any selection is made.
        DP6_Module.Userteznik = 0
        ' Only the upper bound is clamped. For example, a stored Wybr_platew of 25 with TypProf 11
        ' (19 items) becomes 18, "Z400x85/75".
        If DP6_Module.Wybr_platew > cmbPlatwie.Items.Count - 1 Then DP6_Module.Wybr_platew = cmbPlatwie.Items.Count - 1
        ' The text is taken from the list itself, so it matches an item exactly. Setting it runs
        ' the profile-change handler, which takes the thickness index from the list as it stands,
        ' so the stored index is put back for Pokaz_tJALLETOR to restore.
        Dim Wybr_t As Integer = DP6_Module.Wybr_t
        cmbPlatwie.Text = cmbPlatwie.Items.Item(DP6_Module.Wybr_platew).ToString
        DP6_Module.Wybr_t = Wybr_t

        Pokaz_tJALLETOR()
    End Sub

    ''' <summary>
    ''' Rebuilds the thickness list from TypProf, Uklad and the current Wybr_platew, then restores
    ''' Wybr_t within the new list. Load calls it once, and each profile change calls it again.
    ''' Wybr_platew must already hold the new profile index before the call.
    ''' </summary>
    Private Sub Pokaz_tJALLETOR()
        cmbGrubosci.Items.Clear()
        Select Case DP6_Module.TypProf
            Case 11
                ' For Uklad 9 to 11 each label also shows a second thickness in parentheses. The
                ' combo is made wider (150) to fit these longer labels.
                Select Case DP6_Module.Uklad
                    Case 9 To 11
                        cmbGrubosci.Width = 150
                        Select Case DP6_Module.Wybr_platew
                            ' Indexes refer to the Z list order in Load: 2 and 3 are Z200x53/48
                            ' and Z280x53/48, and 4 and 5 are Z200x55/48 and Z280x55/48.
                            Case 2, 3
                                cmbGrubosci.Items.Add("1.50 (2.00)")
                                cmbGrubosci.Items.Add("1.50 (2.50)")
                                cmbGrubosci.Items.Add("2.00 (3.00)")
                            Case 4, 5
                                cmbGrubosci.Items.Add("2.50 (3.00)")
                                cmbGrubosci.Items.Add("2.50 (3.50)")
                                cmbGrubosci.Items.Add("3.00 (3.50)")
                            ' 14, 15, 17 and 18 are Z350x75/65, Z400x75/65, Z350x85/75 and
                            ' Z400x85/75. These larger profiles start at 2.00.
                            Case 14, 15, 17, 18
                                cmbGrubosci.Items.Add("2.00 (2.50)")
                                cmbGrubosci.Items.Add("2.00 (3.00)")
                                cmbGrubosci.Items.Add("2.50 (3.00)")
                                cmbGrubosci.Items.Add("2.50 (3.50)")
                                cmbGrubosci.Items.Add("3.00 (3.50)")
                            Case Else
                                cmbGrubosci.Items.Add("1.50 (2.00)")
                                cmbGrubosci.Items.Add("1.50 (2.50)")
                                cmbGrubosci.Items.Add("2.00 (2.50)")
                                cmbGrubosci.Items.Add("2.00 (3.00)")
                                cmbGrubosci.Items.Add("2.50 (3.00)")
                                cmbGrubosci.Items.Add("2.50 (3.50)")
                                cmbGrubosci.Items.Add("3.00 (3.50)")
                        End Select
                    Case Else
                        cmbGrubosci.Width = 100
                        ' Without the Uklad 9 to 11 layout, the same profile groups get single
                        ' thicknesses, so the combo stays at width 100.
                        Select Case DP6_Module.Wybr_platew
                            Case 2, 3
                                cmbGrubosci.Items.Add("1.50")
                                cmbGrubosci.Items.Add("2.00")
                            Case 4, 5
                                cmbGrubosci.Items.Add("2.50")
                                cmbGrubosci.Items.Add("3.00")
                                cmbGrubosci.Items.Add("3.50")
                            Case 14, 15, 17, 18
                                cmbGrubosci.Items.Add("2.00")
                                cmbGrubosci.Items.Add("2.50")
                                cmbGrubosci.Items.Add("3.00")
                                cmbGrubosci.Items.Add("3.50")
                            Case Else
                                cmbGrubosci.Items.Add("1.50")
                                cmbGrubosci.Items.Add("2.00")
                                cmbGrubosci.Items.Add("2.50")
                                cmbGrubosci.Items.Add("3.00")
                                cmbGrubosci.Items.Add("3.50")
                        End Select
                End Select
            Case 20
                cmbGrubosci.Width = 100
                Select Case DP6_Module.Wybr_platew
                    ' 7 is U350x64, which starts at 2.00, and 8 is U400x63, which starts at 2.50.
                    Case 7
                        cmbGrubosci.Items.Add("2.00")
                        cmbGrubosci.Items.Add("2.50")
                        cmbGrubosci.Items.Add("3.00")
                        cmbGrubosci.Items.Add("3.50")
                    Case 8
                        cmbGrubosci.Items.Add("2.50")
                        cmbGrubosci.Items.Add("3.00")
                        cmbGrubosci.Items.Add("3.50")
                    Case Else
                        cmbGrubosci.Items.Add("1.50")
                        cmbGrubosci.Items.Add("2.00")
                        cmbGrubosci.Items.Add("2.50")
                        cmbGrubosci.Items.Add("3.00")
                        cmbGrubosci.Items.Add("3.50")
                End Select
            Case 22
                cmbGrubosci.Width = 100
                Select Case DP6_Module.Wybr_platew
                    ' 12, 13, 15 and 16 are C350x60, C400x60, C350x75 and C400x75.
                    Case 12, 13, 15, 16
                        cmbGrubosci.Items.Add("2.00")
                        cmbGrubosci.Items.Add("2.50")
                        cmbGrubosci.Items.Add("3.00")
                        cmbGrubosci.Items.Add("3.50")
                    Case Else
                        cmbGrubosci.Items.Add("1.50")
                        cmbGrubosci.Items.Add("2.00")
                        cmbGrubosci.Items.Add("2.50")
                        cmbGrubosci.Items.Add("3.00")
                        cmbGrubosci.Items.Add("3.50")
                End Select
            Case 23
                cmbGrubosci.Width = 120
                ' Indexes 0 to 4 are C+200 to C+400. Every index has its own case, so there is no
                ' Case Else. Each label pairs a thickness with a B value, which differs per
                ' profile and per thickness.
                Select Case DP6_Module.Wybr_platew
                    Case 0
                        cmbGrubosci.Items.Add("1.50 (B=70)")
                        cmbGrubosci.Items.Add("2.00 (B=71)")
                        cmbGrubosci.Items.Add("2.50 (B=74)")
                        cmbGrubosci.Items.Add("3.00 (B=77)")
                        cmbGrubosci.Items.Add("3.50 (B=80)")
                    Case 1
                        cmbGrubosci.Items.Add("1.50 (B=80)")
                        cmbGrubosci.Items.Add("2.00 (B=82)")
                        cmbGrubosci.Items.Add("2.50 (B=83)")
                        cmbGrubosci.Items.Add("3.00 (B=86)")
                        cmbGrubosci.Items.Add("3.50 (B=88)")
                    Case 2, 3
                        cmbGrubosci.Items.Add("2.50 (B=83)")
                        cmbGrubosci.Items.Add("3.00 (B=85)")
                        cmbGrubosci.Items.Add("3.50 (B=87)")
                    Case 4
                        cmbGrubosci.Items.Add("2.50 (B=70)")
                        cmbGrubosci.Items.Add("3.00 (B=73)")
                        cmbGrubosci.Items.Add("3.50 (B=76)")
                End Select
            ' Every S profile gets the same five thicknesses, whatever Wybr_platew is, including
            ' 3.20, which the other families lack.
            Case 31
                cmbGrubosci.Width = 100
                cmbGrubosci.Items.Add("2.00")
                cmbGrubosci.Items.Add("2.50")
                cmbGrubosci.Items.Add("3.00")
                cmbGrubosci.Items.Add("3.20")
                cmbGrubosci.Items.Add("3.50")
            Case 32
                cmbGrubosci.Width = 120
                ' Indexes 0 to 4 are S+200 to S+350. As with C+, each index is listed and the B
                ' values are part of the label text.
                Select Case DP6_Module.Wybr_platew
                    Case 0
                        cmbGrubosci.Items.Add("1.50 (B=70)")
                        cmbGrubosci.Items.Add("2.00 (B=70)")
                        cmbGrubosci.Items.Add("2.50 (B=71)")
                        cmbGrubosci.Items.Add("3.00 (B=73)")
                        cmbGrubosci.Items.Add("3.50 (B=76)")
                    Case 1
                        cmbGrubosci.Items.Add("1.50 (B=81)")
                        cmbGrubosci.Items.Add("2.00 (B=83)")
                        cmbGrubosci.Items.Add("2.50 (B=70)")
                        cmbGrubosci.Items.Add("3.00 (B=74)")
                        cmbGrubosci.Items.Add("3.50 (B=75)")
                    Case 2
                        cmbGrubosci.Items.Add("2.50 (B=70)")
                        cmbGrubosci.Items.Add("3.00 (B=72)")
                        cmbGrubosci.Items.Add("3.50 (B=74)")
                    Case 3, 4
                        cmbGrubosci.Items.Add("2.50 (B=74)")
                        cmbGrubosci.Items.Add("3.00 (B=76)")
                        cmbGrubosci.Items.Add("3.50 (B=78)")
                End Select
        End Select
        ' SelectedIndex is -1 when nothing is picked. The profile-change handler can store that
        ' value, and it is mapped here to the first thickness.
        If DP6_Module.Wybr_t = -1 Then DP6_Module.Wybr_t = 0
        ' Keeps the stored thickness valid when the new list is shorter. For example, Wybr_t 4
        ' ("3.50" in the five-item Z list) becomes 1 ("2.00") after switching to index 2, which
        ' has only two items.
        If DP6_Module.Wybr_t > cmbGrubosci.Items.Count - 1 Then DP6_Module.Wybr_t = cmbGrubosci.Items.Count - 1
        cmbGrubosci.Text = cmbGrubosci.Items.Item(DP6_Module.Wybr_t).ToString

    End Sub

    Private Sub btnDalej_Click(sender As Object, e As EventArgs) Handles btnDalej.Click
        ' The indexes are stored so that the next Load can restore both selections.
        DP6_Module.Wybr_platew = cmbPlatwie.SelectedIndex
        DP6_Module.Wybr_t = cmbGrubosci.SelectedIndex
        ' The name joins the profile item and the visible thickness text, including any
        ' parenthesised part. For example, "Z200x53/48" and "1.50 (2.00)" give "Z200x53/48x1.50
        ' (2.00)".
        DP6_Module.Wybr_platew_naz = (cmbPlatwie.Items.Item(cmbPlatwie.SelectedIndex).ToString & "x" & cmbGrubosci.Text)
        ' Kontynuacja stays in the module after Close, so the code that opened the dialog can tell
        ' continuing from going back.
        DP6_Module.Kontynuacja = True
        Me.Close()
    End Sub

    Private Sub btnWroc_Click(sender As Object, e As EventArgs) Handles btnWroc.Click
        ' Going back leaves Wybr_platew, Wybr_t and Wybr_platew_naz as they were, but any profile
        ' changes already made through the list have been written to them.
        DP6_Module.Kontynuacja = False
        Me.Close()
    End Sub

    Private Sub cmbPlatwie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlatwie.SelectedIndexChanged
        ' The profile index is written first because Pokaz_tJALLETOR reads it to pick the
        ' thickness list.
        DP6_Module.Wybr_platew = cmbPlatwie.SelectedIndex
        ' This takes the thickness index from the old list, before the rebuild. Pokaz_tJALLETOR
        ' then clamps it to the new list, or maps -1 to 0.
        DP6_Module.Wybr_t = cmbGrubosci.SelectedIndex
        ' The name is built here with the thickness text from before the rebuild. The continue
        ' button builds it again, so the name that counts comes from the continue click.
        DP6_Module.Wybr_platew_naz = (cmbPlatwie.Items.Item(cmbPlatwie.SelectedIndex).ToString & "x" & cmbGrubosci.Text)
        Pokaz_tJALLETOR()
    End Sub

    Private Sub cmbPlatwie_LostFocus(sender As Object, e As EventArgs) Handles cmbPlatwie.LostFocus

    End Sub
End Class
