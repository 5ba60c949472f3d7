Imports App = WindowsApplication1.My.MyProject

Public Class AuswertungTests
    Inherits Arbeitsordner

    ' A month of last year other than the current one: only the Nachtrag and the last entry, which
    ' runs until now, fall into the current month.
    Private ReadOnly monat As Integer = Now.Month Mod 12 + 1
    ''' <summary>
    ''' Tenth of last year's chosen month at 9:00; every older entry below is an offset from it, and
    ''' FruehstesDatum of Projekt A must equal it.
    ''' </summary>
    Private ReadOnly beginn As Date = New Date(Now.Year - 1, monat, 10, 9, 0, 0)

    Public Sub New()
        ' Projekt A has only a rate of 40 per hour, and Projekt B only a fixed Verdienst of 300
        ' with rate 0, so the report has to derive B's hourly rate itself.
        AufgabenSchreiben(New Aufgabe("Projekt A", "Kunde X", 0, 40), New Aufgabe("Projekt B", "Kunde Y", 300, 0))
        ' Each task name or ENDE is followed by its start time, and a span lasts until the next
        ' entry: A 0–30 (30 min), B 60–105 (45 min), A 105–165 (60 min), then A from 20 minutes
        ' ago until now.
        File.WriteAllLines("Taetigkeit.txt", {
            "Projekt A", beginn.ToString(),
            "ENDE", beginn.AddMinutes(30).ToString(),
            "Projekt B", beginn.AddMinutes(60).ToString(),
            "Projekt A", beginn.AddMinutes(105).ToString(),
            "ENDE", beginn.AddMinutes(165).ToString(),
            "Projekt A", Now.AddMinutes(-20).ToString()})
        ' A Nachtrag of 1.5 hours for Projekt B, dated now, adds 90 minutes to the current month.
        File.WriteAllLines("Nachtrag.txt", {"Projekt B", Now.ToString(), (1.5).ToString()})
        App.Forms.Form1.Show()
        App.Forms.Form1.BtAusw.PerformClick()
    End Sub

    <Fact>
    Public Sub Auswertung_SummiertMinutenJeMonatUndGesamt()
        Dim a As Aufgabe = App.Forms.Form1.Aufgaben(0)
        Dim b As Aufgabe = App.Forms.Form1.Aufgaben(1)
        ' 30 + 60 minutes from last year's spans.
        Assert.Equal(90, a.ArbeitszeitMonat(monat))
        ' The open span began 20 minutes ago, and the range allows for the clock moving on before
        ' the check.
        Assert.InRange(a.ArbeitszeitMonat(Now.Month), 20, 21)
        ' Month 0 must hold the sum over all months.
        Assert.Equal(a.ArbeitszeitMonat(monat) + a.ArbeitszeitMonat(Now.Month), a.ArbeitszeitMonat(0))
        Assert.Equal(beginn, a.FruehstesDatum)
        Assert.Equal(45, b.ArbeitszeitMonat(monat))
        Assert.Equal(90, b.ArbeitszeitMonat(Now.Month))
        Assert.Equal(135, b.ArbeitszeitMonat(0))
    End Sub

    <Fact>
    Public Sub Bericht_ZeigtStundenSatzVerdienstUndSummen()
        Dim bericht As frmAuswertung = App.Forms.frmAuswertung
        Assert.True(bericht.Visible)
        ' Restricting the report to last year's month leaves 90 minutes for A and 45 for B.
        bericht.lbMonat.SelectedItem = monat
        bericht.Button1.PerformClick()
        Dim zeilen As String() = bericht.ListBox1.Items.Cast(Of String)().ToArray()
        ' Row 2 is A: 90 min = 1.5 h at 40 per hour gives 60, followed by the earliest date.
        ' Numbers are joined with &, so the expected text uses the current culture's decimal sign.
        Assert.Equal("Projekt A" & vbTab & vbTab & "Kunde X" & vbTab & 1.5 & " h" & vbTab & "40 € p.h." & vbTab & "60 €" & vbTab & beginn, zeilen(2))
        ' B's rate is derived as 300 / 0.75 h = 400 per hour, while its amount stays the fixed
        ' 300.
        Assert.StartsWith("Projekt B" & vbTab & vbTab & "Kunde Y" & vbTab & 0.75 & " h" & vbTab & "400 € p.h." & vbTab & "300 €", zeilen(3))
        ' 1.5 + 0.75 = 2.25 h and 60 + 300 = 360.
        Assert.Equal("Gesamt Arbeitsstunden: " & 2.25 & " h" & vbTab & vbTab & "Gesamt Honorar: 360€", zeilen.Last())

        bericht.lbArbeitgeber.SelectedItem = "Kunde Y"
        bericht.Button1.PerformClick()
        zeilen = bericht.ListBox1.Items.Cast(Of String)().ToArray()
        ' With the month still selected, the client filter leaves five lines, with the single B
        ' row at index 2.
        Assert.Equal(5, zeilen.Length)
        Assert.StartsWith("Projekt B", zeilen(2))
        Assert.Equal("Gesamt Arbeitsstunden: " & 0.75 & " h" & vbTab & vbTab & "Gesamt Honorar: 300€", zeilen.Last())
    End Sub
End Class
