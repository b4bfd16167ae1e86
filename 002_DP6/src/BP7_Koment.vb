''' <summary>
''' Headings dialog opened from the results window: edits the two report headings Nagl4 and Nagl6.
''' Continue stores them and sets Kontynuacja True, so the caller rebuilds the report; back sets
''' Kontynuacja False and keeps the headings as they were.
''' </summary>
Public Class BP7_Koment
    Private Sub BP7_Koment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case Jezyk
            Case 0
                Me.Text = "Nagłówki"
                Label1.Text = "OPIS 1"
                Label2.Text = "OPIS 2"
                btnDalej.Text = "dalej"
                btnWroc.Text = "wróć"
            Case 1, 3
                Me.Text = "Headings"
                Label1.Text = "TITLE 1"
                Label2.Text = "TITLE 2"
                btnDalej.Text = "continue"
                btnWroc.Text = "back"
            Case 2
                Me.Text = "Заголовки"
                Label1.Text = "Описание 1"
                Label2.Text = "Описание 2"
                btnDalej.Text = "дальше"
                btnWroc.Text = "вернись"
        End Select
        TextBox1.Text = Nagl4
        TextBox2.Text = Nagl6
    End Sub

    Private Sub btnDalej_Click(sender As Object, e As EventArgs) Handles btnDalej.Click
        Nagl4 = TextBox1.Text
        Nagl6 = TextBox2.Text
        Kontynuacja = True
        Me.Close()
    End Sub

    Private Sub btnWroc_Click(sender As Object, e As EventArgs) Handles btnWroc.Click
        Kontynuacja = False
        Me.Close()
    End Sub
End Class
