Imports System.Math

''' <summary>
''' Shared design state for the whole program; CzytajSng and Zapisz_cfg read and write these fields
''' directly.
''' </summary>
Module Module1
    Public Jezyk As Integer
    Public IndexNaz, IndexGr As Integer 'indeks plyty gr
    Public IndexGrZ As Integer 'indeks plyty gr zastępczej
    Public Rodz_obc As Integer '1 ciśnienie 2- podciśnienie
    Public nf, nk, nty, mty As Integer '-ilość eżeber fundamentowych, kotwiących, żeber typowych w kier.y, ilozc sztyw. typ. w kier. x
    Public Tryb As Integer '1.. obliczenia w ZINO
    Public Uklad As Integer '1.. układ ręczny
    Public n, m As Integer 'liczba podzialow
    Public zamoc_fund As Integer 'rodzaj zamocowania fundamentowego 1...dla ek=4 2 ...dla ek=0

    Public Ap, B, b1, b2, c3, C_D, CVA, Ec, Ecc, Ecttemp, ECt_teta, epl, Ip, Ieff, fi_v_t, hu, kv, kv1, kv_kres, k1, p, s, Si, splat, del_Si, twewn, tzewn, ZSc, bplatwi, Iz As Single
    Public kc, Lplat, M_Ed, m_K, m_Kk, m_vA, Ni, Qd, q_L200, Nx As Single
    ''' <summary>
    ''' Set to False by CzytajSng when the text is empty or cannot be converted.
    ''' </summary>
    Public WyjscieSng As Boolean 'nienumeryczna wartosc w pliku cfg
    Public ck(0 To 2) As Single
    Public NazwaPL, Nazwa_Plyty As String
    Public TypProf, Wybr_platew, Wybr_t As Integer
    ''' <summary>
    ''' Returns 0 for empty or unconvertible text instead of raising an error.
    ''' </summary>
    Public Function CzytajSng(ByVal Txt As String) As Single 'czyta wartosc typu sngl, odpowiednio reagując na .. i ,
        On Error GoTo Jump
        Dim b As String
        Dim Kropka As Integer
        Dim CR As String, j As Integer
        ' Formats 1.2 with the current culture, giving "1.2" or "1,2", so the second character is
        ' the local decimal separator.
        CR = Format(1.2, "#.#") 'jakim znakiem jest rozdzielana kropka lub przecinek
        If Mid(CR, 2, 1) = "." Then Kropka = 0 Else Kropka = 1
        If (Txt = "") Or (CR = " ") Then CzytajSng = 0 : WyjscieSng = False : Exit Function
       
        ' Swaps every comma and period to the local separator; for example, "3,5" in a period
        ' culture becomes "3.5" and converts to 3.5.
        For j = 1 To Len(Txt) '-----Zmiana , .
            Select Case Kropka
                Case 0 '"."
                    If Mid(Txt, j, 1) = "," Then
                        Mid(Txt, j, 1) = "."
                    End If
                Case 1
                    If Mid(Txt, j, 1) = "." Then
                        Mid(Txt, j, 1) = ","
                    End If
            End Select
        Next
        CzytajSng = CSng(Txt)
        Exit Function
Jump:
        ' Error 13 is the type mismatch CSng raises on non-numeric text; any other error shows a
        ' message box and the function returns 0.
        Select Case Err.Number
            Case 13
                CzytajSng = 0
                WyjscieSng = False
                Exit Function
            Case Else
                MsgBox(b + " " + Format(Err.Number, ""), vbExclamation, "TORTATO")
        End Select
    End Function
    ''' <summary>
    ''' Formats the number, then forces periods, so "2,50" from a comma culture becomes "2.50" and
    ''' the file reads the same in any culture.
    ''' </summary>
    Public Function NaszFor(ByVal liczba As Single, ByVal a As String) As String
        NaszFor = Replace(Format(liczba, a), ",", ".")
    End Function

    ''' <summary>
    ''' Overwrites PIR.cfg in the program folder with five lines, each a value followed by a label,
    ''' on file number 1.
    ''' </summary>
    Public Sub Zapisz_cfg()
        FileOpen(1, Application.StartupPath + "\PIR.cfg", OpenMode.Output)
        Print(1, CStr(IndexGr) + ", " + NaszFor(twewn, "#0.00") + vbCrLf)
        Print(1, CStr(IndexNaz) + ", " + Nazwa_Plyty + vbCrLf)
        Print(1, NaszFor(Si, "####0.0") + ", Sztyw_tarczowa" + vbCrLf)
        Print(1, NaszFor(splat, "##0.000") + ", Rozstaw" + vbCrLf)
        Print(1, NaszFor(C_D, "#######0.000000000") + ",C_D" + vbCrLf)
        FileClose(1)
    End Sub

End Module
