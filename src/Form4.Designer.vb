<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbAufgaben = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbVerdienst = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbStundenpreis = New System.Windows.Forms.TextBox()
        Me.btSpeichern = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbStunden = New System.Windows.Forms.TextBox()
        Me.btNachtrag = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbAufgaben
        '
        Me.lbAufgaben.FormattingEnabled = True
        Me.lbAufgaben.Location = New System.Drawing.Point(12, 28)
        Me.lbAufgaben.Name = "lbAufgaben"
        Me.lbAufgaben.Size = New System.Drawing.Size(224, 21)
        Me.lbAufgaben.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Aufgabe"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Verdienst"
        '
        'tbVerdienst
        '
        Me.tbVerdienst.Location = New System.Drawing.Point(12, 78)
        Me.tbVerdienst.Name = "tbVerdienst"
        Me.tbVerdienst.Size = New System.Drawing.Size(109, 20)
        Me.tbVerdienst.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Stundenpreis"
        '
        'tbStundenpreis
        '
        Me.tbStundenpreis.Location = New System.Drawing.Point(127, 78)
        Me.tbStundenpreis.Name = "tbStundenpreis"
        Me.tbStundenpreis.Size = New System.Drawing.Size(109, 20)
        Me.tbStundenpreis.TabIndex = 4
        '
        'btSpeichern
        '
        Me.btSpeichern.Location = New System.Drawing.Point(12, 104)
        Me.btSpeichern.Name = "btSpeichern"
        Me.btSpeichern.Size = New System.Drawing.Size(224, 23)
        Me.btSpeichern.TabIndex = 6
        Me.btSpeichern.Text = "Speichern"
        Me.btSpeichern.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Nachtrag (Stunden)"
        '
        'tbStunden
        '
        Me.tbStunden.Location = New System.Drawing.Point(12, 156)
        Me.tbStunden.Name = "tbStunden"
        Me.tbStunden.Size = New System.Drawing.Size(109, 20)
        Me.tbStunden.TabIndex = 7
        '
        'btNachtrag
        '
        Me.btNachtrag.Location = New System.Drawing.Point(127, 154)
        Me.btNachtrag.Name = "btNachtrag"
        Me.btNachtrag.Size = New System.Drawing.Size(109, 23)
        Me.btNachtrag.TabIndex = 9
        Me.btNachtrag.Text = "Nachtragen"
        Me.btNachtrag.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(248, 189)
        Me.Controls.Add(Me.btNachtrag)
        Me.Controls.Add(Me.tbStunden)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btSpeichern)
        Me.Controls.Add(Me.tbStundenpreis)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbVerdienst)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbAufgaben)
        Me.Name = "Form4"
        Me.Text = "Optionen Aufgaben"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAufgaben As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbVerdienst As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbStundenpreis As System.Windows.Forms.TextBox
    Friend WithEvents btSpeichern As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbStunden As System.Windows.Forms.TextBox
    Friend WithEvents btNachtrag As System.Windows.Forms.Button
End Class
