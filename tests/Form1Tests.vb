Imports App = WindowsApplication1.My.MyProject

Public Class Form1Tests
    Inherits Arbeitsordner

    Public Sub New()
        ' Projekt A gets only a name and a client. Projekt B also carries Verdienst 300, which
        ' must survive loading.
        AufgabenSchreiben(New Aufgabe("Projekt A", "Kunde X"), New Aufgabe("Projekt B", "Kunde Y", 300, 0))
        App.Forms.Form1.Show()
    End Sub

    <Fact>
    Public Sub Start_GibtJederGespeichertenAufgabeIhrenButton()
        Dim strip As Form1 = App.Forms.Form1
        ' There is one button per task in file order, and each is placed directly on the form.
        Assert.Equal({"Projekt A", "Projekt B"}, strip.xbutton.Select(Function(b) b.Text))
        Assert.All(strip.xbutton, Sub(b) Assert.Same(strip, b.Parent))
        Assert.Equal(55, strip.xbutton(1).Top)
        Assert.Equal(300, strip.Aufgaben(1).Verdienst)
        Assert.Equal(0, strip.Left)
        ' Left 0 puts the strip at the screen's left edge.
        Assert.True(strip.Width < 123, "die Leiste startet eingeklappt")
    End Sub

    <Fact>
    Public Sub AufgabenButton_SchreibtNameUndZeit()
        Dim strip As Form1 = App.Forms.Form1
        strip.xbutton(1).PerformClick()
        ' No Taetigkeit.txt existed before, so the click's name-and-time pair forms the first two
        ' lines.
        Dim zeilen As String() = File.ReadAllLines("Taetigkeit.txt")
        Assert.Equal("Projekt B", zeilen(0))
        ' The time line must parse back with CDate and fall within the last minute.
        Assert.InRange(CDate(zeilen(1)), Now.AddMinutes(-1), Now)
        Assert.Equal("Projekt B", strip.lbinfo.Text)
    End Sub

    <Fact>
    Public Sub PauseUndSchliessen_SchreibenEnde()
        Dim strip As Form1 = App.Forms.Form1
        strip.Button3.PerformClick()
        Assert.Equal("Pause", strip.lbinfo.Text)
        strip.Close()
        Dim zeilen As String() = File.ReadAllLines("Taetigkeit.txt")
        ' Button3 and closing the form each append ENDE plus a time, giving two pairs.
        Assert.Equal(4, zeilen.Length)
        Assert.Equal("ENDE", zeilen(0))
        Assert.Equal("ENDE", zeilen(2))
    End Sub
End Class
