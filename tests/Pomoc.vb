Imports System.IO
Imports DP6

''' <summary>
''' Test helpers: the application folder's files, answers to the dialogs a job opens while its
''' modal loop runs, and clicks into the window of a panel program started as its own process.
''' </summary>
Public Module Pomoc
    Public ReadOnly Folder As String = Application.StartupPath
    Private Zegar As Timer

    Public Sub Zapisz(Plik As String, ParamArray Linie() As String)
        File.WriteAllText(Path.Combine(Folder, Plik), String.Join(vbCrLf, Linie) & vbCrLf)
    End Sub

    Public Function Czytaj(Plik As String) As String
        Return File.ReadAllText(Path.Combine(Folder, Plik))
    End Function

    ''' <summary>
    ''' JALLETOR.cfg in the layout DP6_Module.Zapisz_cfg writes.
    ''' </summary>
    Public Sub ZapiszCfg(Jezyk As Integer, TypProf As Integer, Uklad As Integer, L As String, Qd As String,
                         Optional Pokrycie As Integer = 1)
        Zapisz("JALLETOR.cfg", Jezyk & " Jezyk", TypProf & " TypProf", Uklad & " Uklad", "1 0 0 Trzy_stale",
               L & " rozp_L", "2.500 a", "0.800 W", Qd & " Qd", "1.500 5.000 QdN_N", "0.500 qL200",
               "1 tryb_szukania", "2 1 Nry_wybr_platwi_i_t_od_zera", "3.1 C100_grawitacja", "1.7 C100_unoszenie",
               "4 skrajna_srodkowa", "0 szycie", "8.97 Ie", "0.63 tbl", "35.0 hbl", "8000 broof",
               Pokrycie & " pokrycie", "Hala A", "Platwie B", "0 interwencja_uzytk", "2500.000 abl", "8000.000 broof")
    End Sub

    ''' <summary>
    ''' The report the results window last wrote, with its line ends as vbLf.
    ''' </summary>
    Public Function Raport() As String
        Return File.ReadAllText(Path.Combine(Folder, "JALLETOR.wyd"), Text.Encoding.Unicode).Replace(vbCrLf, vbLf)
    End Function

    ''' <summary>
    ''' One answer: the form it waits for and what it does there.
    ''' </summary>
    Public Class Krok
        Public Pasuje As Func(Of Form, Boolean)
        Public Wykonaj As Action(Of Form)
    End Class

    Public Function Na(Of T As Form)(Akcja As Action(Of T)) As Krok
        Return New Krok With {.Pasuje = Function(f) TypeOf f Is T, .Wykonaj = Sub(f) Akcja(DirectCast(f, T))}
    End Function

    ''' <summary>
    ''' Back in the results window.
    ''' </summary>
    Public ReadOnly Wroc As Krok = Na(Of DP5_Wyniki)(Sub(w) w.tbWroc.PerformClick())

    ''' <summary>
    ''' Step k, taken only once Warunek holds.
    ''' </summary>
    Public Function Gdy(Warunek As Func(Of Boolean), k As Krok) As Krok
        Return New Krok With {.Pasuje = Function(f) Warunek() AndAlso k.Pasuje(f), .Wykonaj = k.Wykonaj}
    End Function

    ''' <summary>
    ''' A message box: hands its text to Akcja and closes it.
    ''' </summary>
    Public Function Komunikat(Akcja As Action(Of String)) As Krok
        Return New Krok With {.Pasuje = Function(f) f.GetType().Name = "MessageBoxForm",
            .Wykonaj = Sub(f)
                           Akcja(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                           f.Close()
                       End Sub}
    End Function

    ''' <summary>
    ''' Answers the dialogs in turn from a timer that ticks inside their modal loops. A step is taken
    ''' off and posted to run after the tick, so a dialog it opens is answered by the next step;
    ''' steps an earlier job left unused are dropped.
    ''' </summary>
    Public Sub Odpowiedz(ParamArray Kroki() As Krok)
        Dim Kolejka As New Queue(Of Krok)(Kroki)
        If Zegar IsNot Nothing Then Zegar.Dispose()
        Dim t As New Timer With {.Interval = 200}
        Zegar = t
        AddHandler t.Tick, Sub()
                               If Kolejka.Count = 0 Then t.Stop() : Return
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso Kolejka.Count > 0 AndAlso Kolejka.Peek().Pasuje(f) Then
                                       Dim k = Kolejka.Dequeue()
                                       f.BeginInvoke(Sub() k.Wykonaj(f))
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Clicks, with xdotool, the point at fractions fx, fy of the first top-level window whose title
    ''' holds Tytul, once it has shown, until it is gone; for a panel program that a job starts and
    ''' waits for.
    ''' </summary>
    Public Function KliknijOkno(Tytul As String, fx As Double, fy As Double) As Task
        Return Task.Run(Sub()
                            Dim Kliknieto As Boolean = False
                            For i = 1 To 150
                                Dim Okno As String = Xdotool("search --maxdepth 1 --onlyvisible --name " & Tytul).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
                                If Okno Is Nothing Then
                                    If Kliknieto Then Return
                                Else
                                    ' Again while the window stays, in case a click came before it was ready.
                                    Threading.Thread.Sleep(1000)
                                    Dim g() As String = Xdotool("getwindowgeometry --shell " & Okno).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                                    Dim w As Integer = CInt(g.First(Function(x) x.StartsWith("WIDTH=")).Substring(6))
                                    Dim h As Integer = CInt(g.First(Function(x) x.StartsWith("HEIGHT=")).Substring(7))
                                    Xdotool("mousemove --window " & Okno & " " & CInt(w * fx) & " " & CInt(h * fy) & " click 1")
                                    Kliknieto = True
                                End If
                                Threading.Thread.Sleep(300)
                            Next
                            ' A window that took no click is ended, so the job waiting for it goes on.
                            Xdotool("search --maxdepth 1 --onlyvisible --name " & Tytul & " windowkill")
                        End Sub)
    End Function

    ''' <summary>
    ''' A real mouse click, with xdotool, in the middle of a toolbar button; it is handled once the
    ''' step that asks for it has returned.
    ''' </summary>
    Public Sub KliknijMysza(Przycisk As ToolStripItem)
        Dim p = Przycisk.Owner.PointToScreen(New Point(Przycisk.Bounds.X + Przycisk.Width \ 2, Przycisk.Bounds.Y + Przycisk.Height \ 2))
        Xdotool("mousemove " & p.X & " " & p.Y & " click 1")
    End Sub

    Private Function Xdotool(Argumenty As String) As String
        Dim p = Process.Start(New ProcessStartInfo("xdotool", Argumenty) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Wynik As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return Wynik
    End Function
End Module
