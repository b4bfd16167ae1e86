Public Class PIR1

    ''' <summary>
    ''' Reads PIR.cfg in a fixed order of index, panel-type index, Si, purlin spacing and C_D, each
    ''' followed by LineInput to throw away the rest of that line. File number 1 is closed first so
    ''' the open cannot fail if it is still held.
    ''' </summary>
    Private Sub Czytaj_cfg()           'pliki wsadowe
        FileClose(1)
        FileOpen(1, Application.StartupPath & "\PIR.cfg", OpenMode.Input)
        Input(1, IndexGr) : Dim ss As String = LineInput(1)
        Input(1, IndexNaz) : Nazwa_Plyty = LineInput(1)
        Input(1, Si) : ss = LineInput(1)
        Input(1, splat) : ss = LineInput(1)

        Input(1, C_D) : ss = LineInput(1)

        FileClose(1)
    End Sub

    Private Sub Czytaj_ekran()

        ' nk and zamoc_fund are reset to constants here, not read from controls, so both Load and
        ' btnDalej_Click get the same values.
        nk = 2                 '0=logarytmiczna dekrement, 1=napięcia tnące, 2= oba
        zamoc_fund = 0       '0=brak ciagłosci na podporze, 1= ciagłość na podporze 

    End Sub

    ''' <summary>
    ''' Runs the whole calculation and then saves. The panel type sets epl, and the inner sheet sets
    ''' kv and twewn. These give the rotational stiffness CVA and the section stiffness sn, which
    ''' are combined into C_D. C_D = -2 marks an m_vA below 0.01, and -1 marks a rotation over 0.08.
    ''' PLYKon.txt always ends up holding "1".
    ''' </summary>
    Private Sub btnDalej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalej.Click
        Dim wy As String
        Dim pliki As String = ""
        Dim bi(4) As Single
        Dim tp1, bd, hd As Int32
        Dim i As Int32
        Czytaj_ekran()
        kc = 0.91      'wsp. kor fyn/fyk
        b1 = 39.8      ' podstawa
        b2 = 96
        hu = 40.5

        p = 350 'wysokość profilu
        c3 = 0.000648           '0.0005*tga*(3/(Tr^0.25 )*((1/400)^0.25))/100
        Si = 694950
        IndexGr = cmbGrubo.SelectedIndex

        Select Case IndexGr
            Case 0
                kv = 1.75
                twewn = 0.4
            Case 1
                kv = 2.15
                twewn = 0.5
            Case 2
                kv = 2.88
                twewn = 0.7
        End Select
        ' Scales the shear value by kv over panel width B. For example, kv = 1.75 and B = 1070
        ' give 0.5*694950*1.75/1070 ≈ 568.3.
        Si = 0.5 * Si * kv / B
        wy = "Tarczowa: " & Format(Si, "###0.0") & " kN" & vbCrLf
        wy = wy & "kv=" & Format(kv, "###0.00") & " kN/m"

        Select Case epl
            Case Is > 100
                Ecc = 3.3   'N/mm2
                Ecttemp = 5.1
            Case Else
                Ecc = 2.8   'N/mm2
                Ecttemp = 2.6
        End Select
        ' Ec averages Ecc with 3.1. For epl ≤ 100, Ec = 2.95 and ECt_teta = 1000*2.95/2.29 ≈ 1288,
        ' so CVA = 0.75*0.000648*1288 ≈ 0.626.
        Ec = 0.5 * (Ecc + 3.1)
        k1 = 1
        fi_v_t = 1.29                              '' wspólczynnik lepkosprężystości
        ECt_teta = Ec * k1 ^ (1.5) / (1 + fi_v_t)
        ECt_teta = 1000 * ECt_teta
        CVA = 0.75 * c3 * ECt_teta
        wy = "Sztywność obrotowa CVA =" & Format(CVA, "####0.000") & " kN"

        ' s is the slant length of one trapezoid web: sqrt(28.1² + 40.5²) ≈ 49.3 with the fixed
        ' b1, b2 and hu.
        s = Math.Sqrt((b2 / 2 - b1 / 2) ^ 2 + hu ^ 2)
        IndexGrZ = cmbGruboZ.SelectedIndex
        Select Case IndexGrZ
            Case 0
                tzewn = 0.4
            Case 1
                tzewn = 0.5
            Case 2
                tzewn = 0.7
        End Select

        Select Case TypProf
            Case 11 : pliki = "\plZ.dan"
            Case 20 : pliki = "\plU.dan"
            Case 22 : pliki = "\plC.dan"
            Case 23 : pliki = "\plCplus.dan"
            Case 31 : pliki = "\plS.dan"
            Case 32 : pliki = "\plSplus.dan"
        End Select

        ' The data file depends on TypProf. Each line is one purlin, so the loop skips Wybr_platew
        ' lines to reach the chosen row.
        FileOpen(3, Application.StartupPath & pliki, OpenMode.Input)
        If Wybr_platew > 0 Then
            For i = 0 To Wybr_platew - 1
                pliki = LineInput(3)
            Next
        End If

        ' The row holds tp1, bd, hd and five values. Wybr_t must lie between 0 and 4 to index bi.
        Input(3, tp1) : Input(3, bd) : Input(3, hd)
        Input(3, bi(0)) : Input(3, bi(1)) : Input(3, bi(2))
        Input(3, bi(3)) : Input(3, bi(4))
        FileClose(3)

        Iz = bi(Wybr_t)

        ' Treats the flat inner sheet and the trapezoidal outer sheet over one profile width p as
        ' one section. ZSc is its neutral axis measured from the inner face, and Ip is its second
        ' moment of area about that axis.
        Ap = twewn * p + tzewn * (p - b2 + b1 + 2 * s)
        ZSc = tzewn * ((p - b2) * epl + 2 * s * (epl + hu / 2) + b1 * (epl + hu)) / Ap
        Ip = ZSc ^ 2 * p * twewn + ((epl - ZSc) ^ 2 * (p - b2) + (epl + hu - ZSc) ^ 2 * b1) * tzewn
        Ip = Ip + 2 * s * ((epl + hu / 2 - ZSc) ^ 2 + hu ^ 2 / 12) * tzewn
        ' Rescales from width p to 1000 mm, then divides by 10^4.
        Ieff = Ip * 1000 / p


        Ieff = Ieff / 10000

        splat = CzytajSng(txbS.Text)

        ' A splat of zero makes sn infinite, so that term drops out of the series sum for C_D.
        Dim sn = 4.2 * Ieff / splat

        wy = "k1 = " & Format(k1, "#0.00") & "   fi_v_t = " & Format(fi_v_t, "#0.00") & vbCrLf
        wy = wy & "c3 = " & Format(c3, "#0.000000") & " m2  EC = " & Format(Ec, "#0.00") & " N/mm2" & vbCrLf
        wy = wy & "ECt_teta = " & Format(ECt_teta, "#0.00") & " kN/m2   C_DC = " & Format(sn, "####0.0") & " kN"


        wy = "s = " & Format(s, "#0.00") & " mm   Ap = " & Format(Ap, "###0.0") & " mm2" & vbCrLf
        wy = wy & "zSC = " & Format(ZSc, "##0.0") & "mm   Ip = " & Format(Ip, "#######0.0") & "mm4/m" & vbCrLf

        Select Case TypProf
            Case 20, 22, 23, 31
                bplatwi = bd
            ' For types 11 and 32 the contact width is the smaller of the two purlin dimensions.
            Case 11, 32
                bplatwi = Math.Min(bd, hd)
        End Select

        'kN/m
        m_K = Qd * bplatwi / 1000

        ' M_Ed = Qd·L²/8. For example, Qd = 2 and L = 6 give 9 kNm.
        M_Ed = Qd * Lplat ^ 2 * 0.125           ' kNm
        m_vA = CVA * kc ^ 4 * 21000 * Iz * 0.0001 / M_Ed ^ 2 - 1    'kNm/m^2 2 m^-1

        ' A value below 0.01 stops the check. It also keeps the division in the next step from
        ' blowing up or changing sign.
        If (m_vA < 0.01) Then
            C_D = -2

        Else

            m_vA = CVA * 0.06 / m_vA
            wy = "M.stabilizujący = " & m_vA & ", kontaktowy = " & m_K & vbCrLf
            If (m_vA <= m_K) Then

                wy = wy & "Moment stabilizujący OK"
            Else
                wy = wy & "Moment stabilizujący > kontaktowego"

                ' If the stabilising moment exceeds the contact moment, CVA is recomputed as the
                ' reciprocal of the stiffness that is still needed.
                CVA = kc ^ 4 * 2.1 * Iz / M_Ed ^ 2 - 0.06 / (q_L200 * bplatwi)
                CVA = 1 / CVA

                wy = wy & vbCrLf & "Ostateczne CVAzred = " & Format(CVA, "####0.000") & " kN" & vbCrLf

            End If

            m_Kk = q_L200 * bplatwi / 1000

            Ni = m_Kk / CVA

            wy = "obrót Ni = " & Format(Ni, "#0.0000") & " rad" & vbCrLf

            If Ni <= 0.08 Then
                wy = wy & "obrót OK"
            Else
                wy = wy & "obrót >0.08"
                C_D = -1 ' poza ramami normy
                ' Jumps over the final combination so that C_D keeps its -1 marker.
                GoTo Bdzialu
            End If
            ' Series springs: CVA = 0.626 and sn = 10 give C_D ≈ 0.589.
            C_D = 1 / (1 / CVA + (1 / sn))

            wy = " C_D = " & Format(C_D, "###0.0 kNm/m") & vbCrLf

        End If

Bdzialu:
        Zapisz_cfg()
        FileOpen(2, Application.StartupPath & "\PLYKon.txt", OpenMode.Output)
        Print(2, "1")
        FileClose(2)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The order of the reads matters. JALLETOR.cfg gives the language and PIRtryb.txt gives the loads,
    ''' span and purlin choice. PIR.cfg then sets the saved indices that are applied to the combos
    ''' at the end.
    ''' </summary>
    Private Sub PIR1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ss As String = " "
        FileOpen(1, Application.StartupPath & "\JALLETOR.cfg", OpenMode.Input)

        Input(1, Jezyk)     '0-polski 1-angielski
        FileClose(1)
        FileOpen(1, Application.StartupPath & "\PIRtryb.txt", OpenMode.Input)
        Input(1, Tryb) : Input(1, Qd) : Input(1, q_L200) : Input(1, Nx) : Input(1, Uklad)
        Input(1, ss) : Input(1, Lplat) : Input(1, ss)
        Input(1, TypProf) : Input(1, Wybr_platew) : Input(1, Wybr_t)
        FileClose(1)
        Czytaj_cfg()
        Czytaj_ekran()

        Select Case Jezyk

            Case 0

                Me.Text = "Płyty DRAROFEN"
                btnDalej.Text = "dalej"
                btnWroc.Text = "wróć"
                Label1.Text = "Wybierz grubość okładziny wewnętrznej"
                Label5.Text = "Wybierz typ płyty"
            Case 1, 3
                Me.Text = "DraroFen panels"
                btnDalej.Text = "continue"
                btnWroc.Text = "back"
                Label1.Text = "Pick inner face thickness"
                Label5.Text = "Pick panel type"
            Case 2
                Me.Text = "Панели DRAROFEN"
                btnDalej.Text = "далъше"
                Label1.Text = "Укажи толщину внутренной облицовки"
                Label5.Text = "Укажи тип панели"
                btnWroc.Text = "вернисъ"
        End Select
        Label2.Visible = False
        cmbGruboZ.Visible = False
        Label3.Visible = False

        txbS.Visible = False
        ' splat comes from PIR.cfg, so the hidden box shows the stored spacing that btnDalej_Click
        ' reads back.
        txbS.Text = Format(splat, "##0.000")
        B = 1070
        ck(1) = 1070
        ck(2) = 350

        ' Setting Text on a DropDownList selects the matching item and raises
        ' SelectedIndexChanged. That handler is what sets epl before any calculation.
        cmbNazwaD.Text = cmbNazwaD.Items(IndexNaz).ToString
        cmbGruboZ.Text = cmbGruboZ.Items(IndexGrZ).ToString

        cmbGrubo.Text = cmbGrubo.Items(IndexGr).ToString
    End Sub

    Private Sub cmbGrubo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGrubo.SelectedIndexChanged
        IndexGr = cmbGrubo.SelectedIndex
        twewn = CzytajSng(cmbGrubo.Text)
    End Sub

    Private Sub cmbNazwaD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNazwaD.SelectedIndexChanged
        IndexNaz = cmbNazwaD.SelectedIndex
        Nazwa_Plyty = cmbNazwaD.SelectedItem.ToString
        ' epl is derived from the list position: index 0 → 40, and index 3 → 100.
        epl = 40 + 20 * IndexNaz

    End Sub

    Private Sub cmbObciaz_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmbGruboZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IndexGrZ = cmbGruboZ.SelectedIndex
        tzewn = CzytajSng(cmbGruboZ.Text)
    End Sub

    ''' <summary>
    ''' Writes "0" to PLYKon.txt, whereas btnDalej_Click writes "1". The caller reads this flag to
    ''' tell which button closed the form.
    ''' </summary>
    Private Sub btnWroc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWroc.Click

        FileOpen(2, Application.StartupPath & "\PLYKon.txt", OpenMode.Output)
        Print(2, "0")
        FileClose(2)

        Me.Close()

    End Sub

End Class
