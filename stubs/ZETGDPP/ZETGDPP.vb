''' <summary>
''' STAND-IN for ZETGDPP.exe, the calculation engine that DP6 runs and that cannot be had here. It is
''' no rebuilt engine: it reads JALLETOR_Zg.cfg and the purlin table pl*.dan of the section type,
''' makes a simple check of every purlin, thickness and chosen steel grade, and writes DP_ZGI.txt in
''' the layout DP5_Wyniki reads for the search mode (Szuka 1, 2 or 3).
''' W1 = bending under Qd (M = Qd·L²/8 against W_el·fy), W2 = the same under QdN, W3 = deflection
''' under qL200 against L/200, W4 = N/(A·fy) added to W2. Weight = A · 78.5 kN/m³.
''' </summary>
Module ZETGDPP
    Const E As Single = 210000 'N/mm2

    Dim TypProf, Uklad, Szuka, Wybr_platew, Wybr_t As Integer
    Dim StalWyb(2) As Integer
    Dim L, W, Qd, QdN, N, qL200 As Single

    ''' <summary>
    ''' One purlin of a table row at one thickness and steel grade, with its checks.
    ''' </summary>
    Structure Wynik
        Dim Nazwa, Stal As String
        Dim Ciezar, W1, W2, W3, W4, Sztyw As Single
    End Structure

    Sub Main()
        ' DP6 starts "<folder>\ZETGDPP.exe"; Mono keeps that backslash in the own path, so the
        ' folder ends at the last separator of either kind.
        Dim Folder As String = Reflection.Assembly.GetEntryAssembly().Location
        Folder = Folder.Substring(0, Folder.LastIndexOfAny({"/"c, "\"c}))
        Dim txt As String = ""

        FileOpen(1, IO.Path.Combine(Folder, "JALLETOR_Zg.cfg"), OpenMode.Input)
        Input(1, TypProf) : Input(1, txt)
        Input(1, Uklad) : Input(1, txt)
        Input(1, StalWyb(0)) : Input(1, StalWyb(1)) : Input(1, StalWyb(2)) : Input(1, txt)
        Input(1, L) : Input(1, txt)
        Input(1, W) : Input(1, txt)
        Input(1, Qd) : Input(1, txt)
        Input(1, QdN) : Input(1, N) : Input(1, txt)
        Input(1, qL200) : Input(1, txt)
        Input(1, Szuka) : Input(1, txt)
        Input(1, Wybr_platew) : Input(1, Wybr_t)
        FileClose(1)

        Dim Stale As New List(Of Integer)
        If StalWyb(0) = 1 Then Stale.Add(350)
        If StalWyb(1) = 1 Then Stale.Add(390)
        If Stale.Count = 0 Then Stale.Add(350)

        Dim Tabela As String = ""
        Select Case TypProf
            Case 11 : Tabela = "plZ.dan"
            Case 20 : Tabela = "plU.dan"
            Case 22 : Tabela = "plC.dan"
            Case 23 : Tabela = "plCplus.dan"
            Case 31 : Tabela = "plS.dan"
            Case 32 : Tabela = "plSplus.dan"
        End Select

        ' Each row: height, the two flange widths, Iz [cm4] and thickness [mm] for five thickness
        ' indexes (thickness 0 where the purlin has fewer), then the name the results carry.
        Dim Wszystkie As New List(Of Wynik)
        Dim Wybrana As Wynik = Nothing
        Dim h, bd, hd As Integer
        Dim Iz(4), t(4) As Single
        Dim Nazwa As String = ""
        Dim Wiersz As Integer = 0
        ' Uklad 9 to 11 offer thickness pairs; the first thickness of pair Wybr_t is column Wybr_t \ 2.
        Dim Kolumna As Integer = If(Uklad > 8 And Uklad < 12, Wybr_t \ 2, Wybr_t)
        FileOpen(1, IO.Path.Combine(Folder, Tabela), OpenMode.Input)
        Do Until EOF(1)
            Input(1, h) : Input(1, bd) : Input(1, hd)
            For k = 0 To 4 : Input(1, Iz(k)) : Next
            For k = 0 To 4 : Input(1, t(k)) : Next
            Input(1, Nazwa)
            For k = 0 To 4
                If t(k) <= 0 Then Continue For
                For Each fy In Stale
                    Dim Wyn = Sprawdz(Nazwa, h, bd, hd, Iz(k), t(k), fy)
                    Wszystkie.Add(Wyn)
                    If Wiersz = Wybr_platew And k = Kolumna And fy = Stale(Stale.Count - 1) Then Wybrana = Wyn
                Next
            Next
            Wiersz += 1
        Loop
        FileClose(1)

        ' A purlin passes when no check exceeds 100%; the lightest come first.
        Dim Dobre = Wszystkie.Where(Function(x) Math.Max(Math.Max(x.W1, x.W2), Math.Max(x.W3, x.W4)) <= 1).
                              OrderBy(Function(x) x.Ciezar).ToList()

        FileOpen(1, IO.Path.Combine(Folder, "DP_ZGI.txt"), OpenMode.Output)
        Select Case Szuka
            Case 1, 2
                Dim Ile As Integer = Math.Min(Dobre.Count, If(Szuka = 1, 1, 35))
                WriteLine(1, Ile)
                For i = 0 To Ile - 1
                    With Dobre(i)
                        WriteLine(1, .Nazwa, .Ciezar, .Stal, .W1, .W2, .W3, .W4, 0, .Nazwa)
                    End With
                Next
            Case 3
                With Wybrana
                    WriteLine(1, .Ciezar, .W1, .W2, .W3, .W4, 0, .Nazwa, .Sztyw)
                    ' Uklad 9 to 11 carry a reinforced end span: its stiffness need grows with the
                    ' extra thickness.
                    If Uklad > 8 And Uklad < 12 Then WriteLine(1, .Sztyw * 1.25)
                End With
        End Select
        FileClose(1)
    End Sub

    Function Sprawdz(Nazwa As String, h As Integer, bd As Integer, hd As Integer, Iz As Single, t As Single, fy As Integer) As Wynik
        Dim Wyn As Wynik
        Dim Lmm As Single = L * 1000
        Dim A As Single = t * (h + bd + hd + 40)              ' mm2, web, flanges and lips
        Dim I As Single = Iz * 10000                          ' mm4
        Dim MRd As Single = I / (h / 2) * fy / 1000000        ' kNm
        Dim Izs As Single = t * (bd ^ 3 + hd ^ 3) / 3         ' mm4, weak axis
        ' Names of types 23, 31 and 32 are height and thickness only ("C200x2.50").
        Wyn.Nazwa = Nazwa & "x" & Format(t, "0.00").Replace(",", ".")
        Wyn.Stal = "S" & fy
        Wyn.Ciezar = A * 0.0000785
        Wyn.W1 = Qd * L ^ 2 / 8 / MRd
        Wyn.W2 = QdN * L ^ 2 / 8 / MRd
        Wyn.W3 = 5 * qL200 * Lmm ^ 4 / (384 * E * I) / (Lmm / 200)
        Wyn.W4 = N * 1000 / (A * fy) + Wyn.W2
        ' Shear stiffness the cladding must give, 70·(π²·E·Iz/L²)·0.25 in kN.
        Wyn.Sztyw = 70 * 0.25 * Math.PI ^ 2 * E * Izs / Lmm ^ 2 / 1000
        Return Wyn
    End Function
End Module
