' Tracks working time per task from a narrow window. Tasks are kept in a binary file and shown as
' one generated button each, and every button click or pause appends a name-and-timestamp line
' pair to a text log. For the report, the log is read back so that each entry ends where the next
' one starts. Retroactive entries with their own duration are then appended from a second text
' file, and Auswerten sums the minutes per task and month. Taetigkeiten_laden must run before
' Nachtrag_laden, since the former clears the shared list the latter appends to.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Aufgaben and xbutton are rebuilt together by Aufgaben_laden, so the button at position i
    ''' belongs to the task at position i.
    ''' </summary>
    Public Aufgaben As New List(Of Aufgabe)
    Public Taetigkeiten As New List(Of Taetigkeit)
    Public nachtrag As New List(Of Taetigkeit)
    Public xbutton As New List(Of tbutton)
    Dim xactive As Integer
    Dim xpos As Integer

    Sub Aufgaben_laden()
        ' Any failure, including a missing file on first start, jumps to the label below and
        ' leaves whatever records were read so far in the lists.
        On Error GoTo 20
        Dim fs As FileStream = New FileStream("Aufgaben.txt", FileMode.Open)
        Dim br As BinaryReader = New BinaryReader(fs)
        Dim count, i As Integer
        Aufgaben.Clear()
        ' Old buttons are disposed before the rebuild so they leave the form; otherwise reloading
        ' after adding a task would stack duplicates.
        For i = 0 To xbutton.Count - 1
            xbutton(i).Dispose()
        Next
        xbutton.Clear()
        count = br.ReadInt32
        For i = 0 To count - 1
            Aufgaben.Add(New Aufgabe(br.ReadString, br.ReadString, br.ReadInt32, br.ReadInt32))
            xbutton.Add(New tbutton(Aufgaben(i).Bezeichnung, i))
        Next
        br.Close()
        Exit Sub
20:
        If fs IsNot Nothing Then fs.Close()
        MsgBox("Keine Aufgaben oder Fehler")
    End Sub

    Sub Aufgaben_speichern()
        ' OpenOrCreate does not shorten an existing file; only the leading count decides how many
        ' records Aufgaben_laden reads back.
        Dim fs As FileStream = New FileStream("Aufgaben.txt", FileMode.OpenOrCreate)
        Dim bw As BinaryWriter = New BinaryWriter(fs)
        Dim count As Integer
        count = Aufgaben.Count
        bw.Write(count)
        For i = 0 To count - 1
            bw.Write(Aufgaben(i).Bezeichnung)
            bw.Write(Aufgaben(i).Arbeitgeber)
            bw.Write(Aufgaben(i).Verdienst)
            bw.Write(Aufgaben(i).Stundenpreis)
        Next
        bw.Close()
    End Sub

    ''' <summary>
    ''' Each call appends a two-line record, name then current time; the start of one record is
    ''' taken as the end of the previous one, so logging ENDE is how a task is stopped.
    ''' </summary>
    Sub Taetigkeit_speichern(Name)
        Dim sw As StreamWriter = New StreamWriter("Taetigkeit.txt", True)
        sw.WriteLine(Name)
        sw.WriteLine(Now)
        sw.Close()
    End Sub

    ''' <summary>
    ''' The third line is read back by Nachtrag_laden and multiplied by 60 into minutes.
    ''' </summary>
    Sub Taetigkeit_nachtrag(Name, dauer)
        Dim sw As StreamWriter = New StreamWriter("Nachtrag.txt", True)
        sw.WriteLine(Name)
        sw.WriteLine(Now)
        sw.WriteLine(dauer)
        sw.Close()
    End Sub

    Private Sub Taetigkeiten_laden()
        Dim sr As StreamReader
        Dim index As Integer
        Dim t1 As String
        Dim t2 As String
        Taetigkeiten.Clear()
        On Error GoTo 20
        sr = New StreamReader("Taetigkeit.txt")
        index = 0
        Do
            t1 = sr.ReadLine
            t2 = sr.ReadLine
            ' At end of file the last activity has no successor, so an open one is closed at the
            ' current time.
            If t1 Is Nothing Then
                index = Taetigkeiten.Count - 1
                If Taetigkeiten(index).Endezeit = Nothing Then Taetigkeiten(index).Endezeit = Now
                Taetigkeiten(index).Dauer_Calc()
                Exit Do
            End If
            If t2 IsNot Nothing Then
                Taetigkeiten.Add(New Taetigkeit(t1, t2))
                index = Taetigkeiten.Count - 1
                If index > 0 Then
                    ' Example: entries started at 09:00 and 10:30 give the first one an end of
                    ' 10:30 and a Dauer of 90 minutes.
                    Taetigkeiten(index - 1).Endezeit = CDate(t2)
                    Taetigkeiten(index - 1).Dauer_Calc()
                End If
            End If
        Loop
        sr.Close()
        Exit Sub
20:
        If sr IsNot Nothing Then sr.Close()
        MsgBox("Keine Taetigkeiten oder Fehler")
    End Sub

    Private Sub Nachtrag_laden()
        Dim sr As StreamReader
        Dim index As Integer
        Dim t1 As String
        Dim t2 As String
        Dim t3 As String
        nachtrag.Clear()
        On Error GoTo 20
        sr = New StreamReader("Nachtrag.txt")
        index = 0
        Do
            t1 = sr.ReadLine
            t2 = sr.ReadLine
            t3 = sr.ReadLine
            If t1 Is Nothing Then
                Exit Do
            End If
            ' An incomplete last record stops reading. A missing file passes silently, a faulty one
            ' is shown.
            If t2 Is Nothing Then Exit Do
            If t3 Is Nothing Then Exit Do
            nachtrag.Add(New Taetigkeit(t1, t2))
            index = nachtrag.Count - 1
            ' Dauer is kept in minutes, so a third line of 1.5 becomes 90.
            nachtrag(index).Dauer = CDbl(t3) * 60
            nachtrag(index).nachtrag = True
        Loop
        sr.Close()
        ' Retroactive entries join Taetigkeiten only after the log pass, so none of them serves as
        ' the end of a logged entry.
        For index = 0 To nachtrag.Count - 1
            Taetigkeiten.Add(nachtrag(index))
        Next
        Exit Sub
20:
        If sr IsNot Nothing Then
            sr.Close()
            MsgBox("Nachtrag fehlerhaft")
        End If
    End Sub

    Private Sub Form1_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter

    End Sub

    Private Sub Form1_MouseHover(sender As Object, e As EventArgs) Handles Button1.MouseHover, Me.MouseHover, btNeuT.MouseHover, BtAusw.MouseHover, BtExit.MouseHover, Button3.MouseHover, Button2.MouseHover, lbinfo.MouseHover
        ' MousePosition is in screen coordinates; hovering below 150 pixels widens the window to
        ' show the buttons, and leaving right of 123 pixels shrinks it back to one pixel.
        If MousePosition.Y > 150 Then Me.Width = 123
    End Sub

    Private Sub Form1_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, Button1.MouseLeave, btNeuT.MouseLeave, BtAusw.MouseLeave, BtExit.MouseLeave, Button3.MouseLeave, Button2.MouseLeave, lbinfo.MouseLeave
        If MousePosition.X > 123 Then Me.Width = 1
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rec As Rectangle = SystemInformation.WorkingArea
        Dim ypos As Integer
        ypos = rec.Height
        xpos = rec.Right
        Aufgaben_laden()
        Me.Height = ypos
        ' The form starts one pixel wide over the full working-area height; the hover handlers
        ' widen it.
        Me.Width = 1
    End Sub

    Private Sub btNeuT_Click(sender As Object, e As EventArgs) Handles btNeuT.Click
        Dim neuesThema As String
        Dim neuerGeber As String
        neuesThema = InputBox("Bitte Aufgabenamen eingeben", "Aufagabe")
        neuerGeber = InputBox("Bitte Auftragsgeber eingeben", "Auftragsgeber")
        ' Only the task name is checked, so a cancelled name box adds nothing; saving then
        ' reloading recreates every task button including the new one.
        If neuesThema <> "" Then
            Aufgaben.Add(New Aufgabe(neuesThema, neuerGeber))
            Aufgaben_speichern()
            Aufgaben_laden()
        End If
    End Sub

    Private Sub BtExit_Click(sender As Object, e As EventArgs) Handles BtExit.Click
        ' End skips FormClosing, so the running task is closed here.
        Taetigkeit_speichern("ENDE")
        End
    End Sub

    Private Sub BtAusw_Click(sender As Object, e As EventArgs) Handles BtAusw.Click
        ' Taetigkeiten_laden clears the list that Nachtrag_laden then extends, and Auswerten reads
        ' the combined list.
        Taetigkeiten_laden()
        Nachtrag_laden()
        Auswerten()
        frmAuswertung.Show()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Taetigkeit_speichern("ENDE")
        Me.Width = 400
    End Sub

    Private Sub Auswerten()
        Dim tindex As Integer
        Dim aindex As Integer
        Dim dmonat As Integer
        ' Reloading creates fresh Aufgabe objects, so the monthly sums start at zero on each
        ' evaluation instead of adding up across runs.
        Aufgaben_laden()
        For tindex = 0 To Taetigkeiten.Count - 1
            ' ENDE entries cover pause and shutdown time, so they count for no task.
            If Taetigkeiten(tindex).Aufgabe = "ENDE" Then
                Continue For
            End If
            For aindex = 0 To Aufgaben.Count - 1
                If Aufgaben(aindex).Bezeichnung = Taetigkeiten(tindex).Aufgabe Then
                    ' FruehstesDatum takes the start of the first matching entry in list order,
                    ' which puts logged entries before retroactive ones.
                    If Aufgaben(aindex).FruehstesDatum = Nothing Then
                        Aufgaben(aindex).FruehstesDatum = Taetigkeiten(tindex).Startzeit
                    End If
                    dmonat = Taetigkeiten(tindex).Startzeit.Month
                    ' Example: 90 minutes started in March raise slot 3 and the total in slot 0 by
                    ' 90 each.
                    Aufgaben(aindex).ArbeitszeitMonat(dmonat) = CInt(Aufgaben(aindex).ArbeitszeitMonat(dmonat) + CDbl(Taetigkeiten(tindex).Dauer))
                    Aufgaben(aindex).ArbeitszeitMonat(0) = CInt(Aufgaben(aindex).ArbeitszeitMonat(0) + CDbl(Taetigkeiten(tindex).Dauer))
                    Exit For
                End If
            Next
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Logging ENDE closes the running task so the pause is not counted for it.
        Taetigkeit_speichern("ENDE")
        lbinfo.Text = "Pause"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form4.Show()
    End Sub
End Class
