Imports Xunit
Imports DraroFen

''' <summary>
''' DraroFen.exe, form PIR1: start, continue with the rotational stiffness C_D, and back.
''' </summary>
Public Class DraroFenTesty
    ''' <summary>
    ''' PIRtryb.txt as the results window writes it: Z200x53/48 at its second thickness (Iz 335.3),
    ''' span 6 m; PIR.cfg keeps panel PWD-PIR 40, lining 0.40 and purlin spacing 2.5 m.
    ''' </summary>
    Private Function Otworz(Jezyk As Integer, Qd As String, qL200 As String) As PIR1
        ZapiszCfg(Jezyk, 11, 1, "6.000", "2.000")
        Zapisz("PIRtryb.txt", "1", Qd & ", " & qL200 & ", 5.00", "1, Nr_schem_stat", "6.000 ,Rozp/=", "11, 2, 1", " ")
        Zapisz("PIR.cfg", "0, 0.40", "0, PWD-PIR 40", "568.3, Sztyw_tarczowa", "2.500, Rozstaw", "0.000000000,C_D")
        Dim f As New PIR1
        f.Show()
        Return f
    End Function

    Private Function C_D() As Single
        Return Single.Parse(Czytaj("PIR.cfg").Split({vbCrLf}, StringSplitOptions.None)(4).Split(","c)(0), Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub StartShowsTextsOfTheConfiguredLanguage()
        Dim f = Otworz(1, "2.00", "0.50")
        Assert.Equal("DraroFen panels", f.Text)
        Assert.Equal("continue", f.btnDalej.Text)
        Assert.Equal("PWD-PIR 40", f.cmbNazwaD.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ContinueWritesRotationalStiffnessAndFlag()
        Dim f = Otworz(0, "2.00", "0.50")
        f.btnDalej.PerformClick()
        ' CVA = 0.75·0.000648·1000·2.95/2.29 = 0.6261 kN and sn = 4.2·61.0/2.5 = 102.5 kN in series.
        Assert.Equal(0.6223, C_D(), 3)
        Assert.Equal("1", Czytaj("PLYKon.txt"))
        Assert.StartsWith("0, PWD-PIR 40", Czytaj("PIR.cfg").Split({vbCrLf}, StringSplitOptions.None)(1))
    End Sub

    <Theory>
    <InlineData("2.00", "1.20", -1)>
    <InlineData("10.00", "0.50", -2)>
    Public Sub ContinueMarksRotationOrStabilityOutOfRange(Qd As String, qL200 As String, Znacznik As Single)
        Dim f = Otworz(0, Qd, qL200)
        f.btnDalej.PerformClick()
        Assert.Equal(Znacznik, C_D())
    End Sub

    <Fact>
    Public Sub BackWritesZeroAndKeepsSavedChoices()
        Dim f = Otworz(0, "2.00", "0.50")
        Dim Przed = Czytaj("PIR.cfg")
        f.btnWroc.PerformClick()
        Assert.Equal("0", Czytaj("PLYKon.txt"))
        Assert.Equal(Przed, Czytaj("PIR.cfg"))
    End Sub
End Class
