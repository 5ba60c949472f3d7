Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For x As Integer = 0 To Form1.Aufgaben.Count - 1
            lbAufgaben.Items.Add(Form1.Aufgaben(x).Bezeichnung)
        Next
    End Sub

    Private Sub lbAufgaben_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbAufgaben.SelectedIndexChanged
        If lbAufgaben.SelectedIndex < 0 Then Exit Sub
        tbVerdienst.Text = Form1.Aufgaben(lbAufgaben.SelectedIndex).Verdienst
        tbStundenpreis.Text = Form1.Aufgaben(lbAufgaben.SelectedIndex).Stundenpreis
    End Sub

    Private Sub btSpeichern_Click(sender As Object, e As EventArgs) Handles btSpeichern.Click
        Dim Verdienst, Stundenpreis As Integer
        ' No task chosen (index -1) or a field that is not a number ends in the message below.
        On Error GoTo 20
        Dim aufgabe As Aufgabe = Form1.Aufgaben(lbAufgaben.SelectedIndex)
        Verdienst = CInt(tbVerdienst.Text)
        Stundenpreis = CInt(tbStundenpreis.Text)
        aufgabe.Verdienst = Verdienst
        aufgabe.Stundenpreis = Stundenpreis
        Form1.Aufgaben_speichern()
        Exit Sub
20:
        MsgBox("Keine Aufgabe gewählt oder keine Zahl")
    End Sub

    Private Sub btNachtrag_Click(sender As Object, e As EventArgs) Handles btNachtrag.Click
        Dim Stunden As Double
        On Error GoTo 20
        Dim aufgabe As Aufgabe = Form1.Aufgaben(lbAufgaben.SelectedIndex)
        ' Passed as a number, so it is written and read back by CDbl in the same culture.
        Stunden = CDbl(tbStunden.Text)
        Form1.Taetigkeit_nachtrag(aufgabe.Bezeichnung, Stunden)
        Exit Sub
20:
        MsgBox("Keine Aufgabe gewählt oder keine Zahl")
    End Sub
End Class
