Imports App = WindowsApplication1.My.MyProject

' The default forms belong to the thread and the working directory to the process: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a fresh temporary working directory, where the program keeps its data files,
''' and leaves no default form behind.
''' </summary>
Public MustInherit Class Arbeitsordner
    Implements IDisposable

    Private ReadOnly vorher As String = Directory.GetCurrentDirectory()

    Protected Sub New()
        Dim ordner As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(ordner)
        Directory.SetCurrentDirectory(ordner)
    End Sub

    ''' <summary>
    ''' Writes Aufgaben.txt as shared/PROJECT.md gives it: count, then name, client, Verdienst and
    ''' Stundenpreis per task.
    ''' </summary>
    Protected Shared Sub AufgabenSchreiben(ParamArray aufgaben As Aufgabe())
        Using bw As New BinaryWriter(File.Create("Aufgaben.txt"))
            bw.Write(aufgaben.Length)
            For Each aufgabe As Aufgabe In aufgaben
                bw.Write(aufgabe.Bezeichnung)
                bw.Write(aufgabe.Arbeitgeber)
                bw.Write(aufgabe.Verdienst)
                bw.Write(aufgabe.Stundenpreis)
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Forms.Form4 = Nothing
        App.Forms.frmAuswertung = Nothing
        App.Forms.Form1 = Nothing
        Directory.SetCurrentDirectory(vorher)
    End Sub
End Class
