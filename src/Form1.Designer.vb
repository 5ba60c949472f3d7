<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtExit = New System.Windows.Forms.Button()
        Me.btNeuT = New System.Windows.Forms.Button()
        Me.BtAusw = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbinfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BtExit
        '
        Me.BtExit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtExit.Location = New System.Drawing.Point(0, 704)
        Me.BtExit.Name = "BtExit"
        Me.BtExit.Size = New System.Drawing.Size(123, 22)
        Me.BtExit.TabIndex = 5
        Me.BtExit.Text = "Ende"
        Me.BtExit.UseVisualStyleBackColor = True
        '
        'btNeuT
        '
        Me.btNeuT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btNeuT.Location = New System.Drawing.Point(0, 664)
        Me.btNeuT.Name = "btNeuT"
        Me.btNeuT.Size = New System.Drawing.Size(123, 40)
        Me.btNeuT.TabIndex = 2
        Me.btNeuT.Text = "Neue Aufgabe"
        Me.btNeuT.UseVisualStyleBackColor = True
        '
        'BtAusw
        '
        Me.BtAusw.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtAusw.Location = New System.Drawing.Point(0, 624)
        Me.BtAusw.Name = "BtAusw"
        Me.BtAusw.Size = New System.Drawing.Size(123, 40)
        Me.BtAusw.TabIndex = 3
        Me.BtAusw.Text = "Auswertung"
        Me.BtAusw.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button3.Location = New System.Drawing.Point(0, 544)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 40)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Pause"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button2.Location = New System.Drawing.Point(0, 584)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 40)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Optionen Aufgaben"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbinfo
        '
        Me.lbinfo.AutoSize = True
        Me.lbinfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbinfo.Location = New System.Drawing.Point(0, 531)
        Me.lbinfo.Name = "lbinfo"
        Me.lbinfo.Size = New System.Drawing.Size(0, 13)
        Me.lbinfo.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(123, 726)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbinfo)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BtAusw)
        Me.Controls.Add(Me.btNeuT)
        Me.Controls.Add(Me.BtExit)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(150, 1800)
        Me.MinimumSize = New System.Drawing.Size(5, 726)
        Me.Name = "Form1"
        Me.Opacity = 0.75R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtExit As System.Windows.Forms.Button
    Friend WithEvents btNeuT As System.Windows.Forms.Button
    Friend WithEvents BtAusw As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbinfo As System.Windows.Forms.Label

End Class
