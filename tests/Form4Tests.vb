Imports App = WindowsApplication1.My.MyProject

Public Class Form4Tests
    Inherits Arbeitsordner

    <Fact>
    Public Sub Optionen_StundenpreisUndNachtragKommenInDieAuswertung()
        AufgabenSchreiben(New Aufgabe("Projekt A", "Kunde X"))
        ' A lone ENDE entry records no working time, so every minute counted later comes from the
        ' Nachtrag.
        File.WriteAllLines("Taetigkeit.txt", {"ENDE", Now.ToString()})
        Dim strip As Form1 = App.Forms.Form1
        strip.Show()
        strip.Button2.PerformClick()
        Dim optionen As Form4 = App.Forms.Form4
        optionen.lbAufgaben.SelectedIndex = 0
        ' A task created without amounts shows rate 0.
        Assert.Equal("0", optionen.tbStundenpreis.Text)
        optionen.tbStundenpreis.Text = "40"
        ' Saving stores the rate of 40 through Form1.Aufgaben_speichern before the Nachtrag is
        ' recorded.
        optionen.btSpeichern.PerformClick()
        optionen.tbStunden.Text = (1.5).ToString()
        optionen.btNachtrag.PerformClick()

        strip.BtAusw.PerformClick()
        ' The 1.5 h Nachtrag comes to 90 minutes in the current month.
        Assert.Equal(90, strip.Aufgaben(0).ArbeitszeitMonat(Now.Month))
        Dim bericht As frmAuswertung = App.Forms.frmAuswertung
        bericht.Button1.PerformClick()
        ' With the report's initial selection, A shows 1.5 h at 40 per hour, which is 60.
        Assert.StartsWith("Projekt A" & vbTab & vbTab & "Kunde X" & vbTab & 1.5 & " h" & vbTab & "40 € p.h." & vbTab & "60 €", bericht.ListBox1.Items(2))
    End Sub
End Class
