''' <summary>
''' Builds a filtered hours-and-pay report from Form1.Aufgaben. The load handler fills the task,
''' employer and month filter lists, and the button handler lists each task matching the selected
''' task and employer, with its monthly hours, hourly rate, pay and earliest date, then the totals.
''' Deactivating this form shows Form1 again.
''' </summary>
Public Class frmAuswertung

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Arbeitsstunden As Double
        Dim Honorar, Stundenpreis As Integer

        ListBox1.Items.Clear()

        ListBox1.Items.Add("Aufgabe" & vbTab & vbTab & vbTab & "Arbeitg." & vbTab & "Dauer" & vbTab & "Stdlohn" & vbTab & "Geslohn" & vbTab & "Startdatum")
        ListBox1.Items.Add(" ")

        For x As Integer = 0 To Form1.Aufgaben.Count - 1
            Dim arbeitgeberbezeichnung As String = Form1.Aufgaben(x).Arbeitgeber
            Dim aufgabenbezeichnung As String = Form1.Aufgaben(x).Bezeichnung

            ' A task is listed only if both the employer and the task filters accept it.
            If vergleich(lbArbeitgeber.SelectedItem, arbeitgeberbezeichnung) Then
                If vergleich(lbAufaben.SelectedItem, aufgabenbezeichnung) Then
                    ' With no month chosen, index 0 is selected and used.
                    If lbMonat.SelectedItem Is Nothing Then lbMonat.SelectedItem = 0
                    Dim Arbeitszeitmonat As Double = Form1.Aufgaben(x).ArbeitszeitMonat(CInt(lbMonat.SelectedItem))
                    ' The stored month time is treated as minutes and turned into hours to two
                    ' decimals, e.g. 135 becomes 2.25 h.
                    Arbeitszeitmonat = Arbeitszeitmonat / 60
                    Arbeitszeitmonat = Math.Round(Arbeitszeitmonat, 2)
                    Arbeitsstunden += Arbeitszeitmonat
                    Stundenpreis = Form1.Aufgaben(x).Stundenpreis
                    Dim Verdienst As Integer = Form1.Aufgaben(x).Verdienst
                    Dim fruehstesDatum As Date = Form1.Aufgaben(x).FruehstesDatum

                    ' A stored pay sets the hourly rate, e.g. 90 € over 2.25 h gives 40 € p.h.
                    ' Without pay, rate times hours gives it, e.g. 40 × 2.25 = 90 €.
                    If Verdienst > 0 Then
                        If Arbeitszeitmonat > 0 Then Stundenpreis = CInt(Verdienst / Arbeitszeitmonat)
                    Else
                        If Stundenpreis > 0 Then
                            If Arbeitszeitmonat > 0 Then Verdienst = CInt(Stundenpreis * Arbeitszeitmonat)
                        End If
                    End If
                    Honorar += Verdienst

                    ' Pads the name column: under 9 characters gets two tabs, 9 to 17 one, longer
                    ' none.
                    If Len(aufgabenbezeichnung) < 9 Then aufgabenbezeichnung = aufgabenbezeichnung & vbTab
                    If Len(aufgabenbezeichnung) < 18 Then aufgabenbezeichnung = aufgabenbezeichnung & vbTab
                    ListBox1.Items.Add(aufgabenbezeichnung & vbTab & arbeitgeberbezeichnung & vbTab & Arbeitszeitmonat & " h" & vbTab & Stundenpreis & " € p.h." & vbTab & Verdienst & " €" & vbTab & fruehstesDatum)
                End If
            End If
        Next
        ListBox1.Items.Add(" ")
        ListBox1.Items.Add("Gesamt Arbeitsstunden: " & Arbeitsstunden & " h" & vbTab & vbTab & "Gesamt Honorar: " & Honorar & "€")
    End Sub

    Private Function vergleich(auswahl As Object, wert As Object) As Boolean
        ' No selection or "*" accepts every value; otherwise the values must be equal.
        If auswahl Is Nothing Or auswahl = "*" Then
            Return True
        ElseIf auswahl = wert Then
            Return True
        End If
        Return False
    End Function

    Private Sub frmAuswertung_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Form1.Show()
    End Sub

    Private Sub frmAuswertung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbAufaben.Items.Add("*")
        lbArbeitgeber.Items.Add("*")
        For x As Integer = 0 To Form1.Aufgaben.Count - 1
            lbAufaben.Items.Add(Form1.Aufgaben(x).Bezeichnung)
            ' Each employer is listed once, while task names are added per entry.
            If Not lbArbeitgeber.Items.Contains(Form1.Aufgaben(x).Arbeitgeber) Then lbArbeitgeber.Items.Add(Form1.Aufgaben(x).Arbeitgeber)
        Next
        For x As Integer = 0 To 12
            lbMonat.Items.Add(x)
        Next
    End Sub
End Class
