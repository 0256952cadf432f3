<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestFilterBox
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FilterTextBox5 = New FilterTextBox.FilterTextBox()
        Me.FilterTextBox4 = New FilterTextBox.FilterTextBox()
        Me.FilterTextBox3 = New FilterTextBox.FilterTextBox()
        Me.FilterTextBox2 = New FilterTextBox.FilterTextBox()
        Me.FilterTextBox1 = New FilterTextBox.FilterTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "NumericBinary:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "NumericDecimal:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "NumericHexadecimal:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "LettersOnly:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "CustomFilter:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(234, 231)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Beenden"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(153, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "as4)qlöQC"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(155, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(194, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "BeepDuration/BeepFrequency geändert"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(243, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "SpaceAllowed = True"
        '
        'FilterTextBox5
        '
        Me.FilterTextBox5.BeepDuration = 0
        Me.FilterTextBox5.BeepFrequency = 0
        Me.FilterTextBox5.BeepOnError = False
        Me.FilterTextBox5.CustomFilter = "as4)qlöQC"
        Me.FilterTextBox5.FilterMode = FilterTextBox.FilterMode.CustomFilter
        Me.FilterTextBox5.Location = New System.Drawing.Point(145, 176)
        Me.FilterTextBox5.Name = "FilterTextBox5"
        Me.FilterTextBox5.Size = New System.Drawing.Size(204, 20)
        Me.FilterTextBox5.SpaceAllowed = False
        Me.FilterTextBox5.TabIndex = 4
        '
        'FilterTextBox4
        '
        Me.FilterTextBox4.BeepDuration = 0
        Me.FilterTextBox4.BeepFrequency = 0
        Me.FilterTextBox4.BeepOnError = False
        Me.FilterTextBox4.CustomFilter = Nothing
        Me.FilterTextBox4.FilterMode = FilterTextBox.FilterMode.LettersOnly
        Me.FilterTextBox4.Location = New System.Drawing.Point(145, 136)
        Me.FilterTextBox4.Name = "FilterTextBox4"
        Me.FilterTextBox4.Size = New System.Drawing.Size(204, 20)
        Me.FilterTextBox4.SpaceAllowed = True
        Me.FilterTextBox4.TabIndex = 3
        '
        'FilterTextBox3
        '
        Me.FilterTextBox3.BeepDuration = 0
        Me.FilterTextBox3.BeepFrequency = 0
        Me.FilterTextBox3.BeepOnError = False
        Me.FilterTextBox3.CustomFilter = Nothing
        Me.FilterTextBox3.FilterMode = FilterTextBox.FilterMode.NumericHexadecimal
        Me.FilterTextBox3.Location = New System.Drawing.Point(145, 97)
        Me.FilterTextBox3.Name = "FilterTextBox3"
        Me.FilterTextBox3.Size = New System.Drawing.Size(204, 20)
        Me.FilterTextBox3.SpaceAllowed = False
        Me.FilterTextBox3.TabIndex = 2
        '
        'FilterTextBox2
        '
        Me.FilterTextBox2.BeepDuration = 30
        Me.FilterTextBox2.BeepFrequency = 3000
        Me.FilterTextBox2.BeepOnError = True
        Me.FilterTextBox2.CustomFilter = Nothing
        Me.FilterTextBox2.FilterMode = FilterTextBox.FilterMode.NumericDecimal
        Me.FilterTextBox2.Location = New System.Drawing.Point(145, 56)
        Me.FilterTextBox2.Name = "FilterTextBox2"
        Me.FilterTextBox2.Size = New System.Drawing.Size(204, 20)
        Me.FilterTextBox2.SpaceAllowed = False
        Me.FilterTextBox2.TabIndex = 1
        '
        'FilterTextBox1
        '
        Me.FilterTextBox1.BeepDuration = 0
        Me.FilterTextBox1.BeepFrequency = 0
        Me.FilterTextBox1.BeepOnError = False
        Me.FilterTextBox1.CustomFilter = Nothing
        Me.FilterTextBox1.FilterMode = FilterTextBox.FilterMode.NumericBinary
        Me.FilterTextBox1.Location = New System.Drawing.Point(145, 18)
        Me.FilterTextBox1.Name = "FilterTextBox1"
        Me.FilterTextBox1.Size = New System.Drawing.Size(204, 20)
        Me.FilterTextBox1.SpaceAllowed = False
        Me.FilterTextBox1.TabIndex = 0
        '
        'TestFilterBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 266)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FilterTextBox5)
        Me.Controls.Add(Me.FilterTextBox4)
        Me.Controls.Add(Me.FilterTextBox3)
        Me.Controls.Add(Me.FilterTextBox2)
        Me.Controls.Add(Me.FilterTextBox1)
        Me.Name = "TestFilterBox"
        Me.Text = "Test FilterTextBox"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FilterTextBox1 As FilterTextBox.FilterTextBox
    Friend WithEvents FilterTextBox2 As FilterTextBox.FilterTextBox
    Friend WithEvents FilterTextBox3 As FilterTextBox.FilterTextBox
    Friend WithEvents FilterTextBox4 As FilterTextBox.FilterTextBox
    Friend WithEvents FilterTextBox5 As FilterTextBox.FilterTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
