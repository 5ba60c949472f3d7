''' <summary>
''' Holds the data behind the tracker. Aufgabe keeps a task with its pay values and the per-month
''' minute sums that Auswerten fills. tbutton is a generated form button that logs its own text as
''' the started task. Taetigkeit is one logged start whose minutes Dauer_Calc derives from its end
''' time.
''' </summary>
Public Class Aufgabe
    Public Bezeichnung As String
    Public Arbeitgeber As String
    Public Verdienst As Integer
    Public Stundenpreis As Integer

    ''' <summary>
    ''' Slots hold minutes; Auswerten fills only 0 to 12.
    ''' </summary>
    Public ArbeitszeitMonat(13) As Integer ' 0 = gesamt danach 1 - 12 = 1 - 12 Monat
    Public FruehstesDatum As Date

    Public Sub New(Aufgabe As String, Arbeitgeber As String, Optional Verdienst As Integer = 0, Optional Stundenpreis As Integer = 0)
        Bezeichnung = Aufgabe
        Me.Arbeitgeber = Arbeitgeber
        Me.Stundenpreis = Stundenpreis
        Me.Verdienst = Verdienst
    End Sub

End Class

''' <summary>
''' The button text is logged as the task name, so it must equal Aufgabe.Bezeichnung for the report
''' to match it.
''' </summary>
Public Class tbutton
    Inherits Button
    Public index As Integer

    Public Sub New(ByVal name As String, ByVal index As Integer)
        MyBase.New()
        Me.Name = index
        Me.index = index
        Me.Text = name
        ' Buttons stack down from Button1: index 0 takes its place, index 2 gets Y = 13 + 2 * 42 =
        ' 97.
        Me.Size = Form1.Button1.Size
        Me.Location = Form1.Button1.Location
        If index > 0 Then
            Me.Location = New Point(Me.Location.X, 13 + (index * 42))
        End If
        Me.BackColor = Color.AliceBlue
        AddHandler Me.Click, AddressOf mybutton_click
        Form1.Controls.Add(Me)
    End Sub

    ''' <summary>
    ''' Logs the button text with the current time, starting this task and ending the previous one.
    ''' </summary>
    Sub mybutton_click()
        Form1.Taetigkeit_speichern(Me.Text)
        Form1.lbinfo.Text = Me.Text
    End Sub

End Class

Public Class Taetigkeit
    Public Aufgabe As String
    Public Startzeit As Date
    Public Endezeit As Date
    Public Dauer As String
    Public nachtrag As Boolean


    Public Sub New(Aufgabe As String, Startzeit As String)
        Me.Aufgabe = Aufgabe
        Me.Startzeit = CDate(Startzeit)
    End Sub
    Public Sub Dauer_Calc()
        Dim tdauer As Long
        tdauer = DateAndTime.DateDiff(Microsoft.VisualBasic.DateInterval.Minute, Startzeit, Endezeit)
        ' Spans above 600 minutes are shown in a message box unless the entry is ENDE.
        If tdauer > 600 And Me.Aufgabe <> "ENDE" Then
            MsgBox(tdauer & " " & Startzeit)
        End If
        Dauer = tdauer
    End Sub
End Class
