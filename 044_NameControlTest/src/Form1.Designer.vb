<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.nameControl = New NameControl.NameControl
        Me.btnReady = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'nameControl
        '
        Me.nameControl.FirstName = ""
        Me.nameControl.Initial = ""
        Me.nameControl.LastName = ""
        Me.nameControl.Location = New System.Drawing.Point(12, 12)
        Me.nameControl.Name = "nameControl"
        Me.nameControl.Size = New System.Drawing.Size(370, 100)
        Me.nameControl.TabIndex = 0
        '
        'btnReady
        '
        Me.btnReady.Location = New System.Drawing.Point(283, 118)
        Me.btnReady.Name = "btnReady"
        Me.btnReady.Size = New System.Drawing.Size(75, 23)
        Me.btnReady.TabIndex = 1
        Me.btnReady.Text = "Fertig"
        Me.btnReady.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 166)
        Me.Controls.Add(Me.btnReady)
        Me.Controls.Add(Me.nameControl)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nameControl As NameControl.NameControl
    Friend WithEvents btnReady As System.Windows.Forms.Button

End Class
