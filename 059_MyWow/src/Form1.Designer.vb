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
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.linkOpenForms = New System.Windows.Forms.LinkLabel
        Me.linkSaveSettingsOnExit = New System.Windows.Forms.LinkLabel
        Me.linkMainFormText = New System.Windows.Forms.LinkLabel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblComputer = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lblUser = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lblSpecialDirectories = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtDrives = New System.Windows.Forms.TextBox
        Me.tabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage5)
        Me.tabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl.Location = New System.Drawing.Point(0, 0)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(292, 266)
        Me.tabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.linkOpenForms)
        Me.TabPage1.Controls.Add(Me.linkSaveSettingsOnExit)
        Me.TabPage1.Controls.Add(Me.linkMainFormText)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(284, 240)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Application"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'linkOpenForms
        '
        Me.linkOpenForms.AutoSize = True
        Me.linkOpenForms.Location = New System.Drawing.Point(20, 92)
        Me.linkOpenForms.Name = "linkOpenForms"
        Me.linkOpenForms.Size = New System.Drawing.Size(61, 13)
        Me.linkOpenForms.TabIndex = 2
        Me.linkOpenForms.TabStop = True
        Me.linkOpenForms.Text = "OpenForms"
        '
        'linkSaveSettingsOnExit
        '
        Me.linkSaveSettingsOnExit.AutoSize = True
        Me.linkSaveSettingsOnExit.Location = New System.Drawing.Point(20, 56)
        Me.linkSaveSettingsOnExit.Name = "linkSaveSettingsOnExit"
        Me.linkSaveSettingsOnExit.Size = New System.Drawing.Size(115, 13)
        Me.linkSaveSettingsOnExit.TabIndex = 1
        Me.linkSaveSettingsOnExit.TabStop = True
        Me.linkSaveSettingsOnExit.Text = "SaveMySettingsOnExit"
        '
        'linkMainFormText
        '
        Me.linkMainFormText.AutoSize = True
        Me.linkMainFormText.Location = New System.Drawing.Point(20, 20)
        Me.linkMainFormText.Name = "linkMainFormText"
        Me.linkMainFormText.Size = New System.Drawing.Size(168, 13)
        Me.linkMainFormText.TabIndex = 0
        Me.linkMainFormText.TabStop = True
        Me.linkMainFormText.Text = "ApplicationContext.MainForm.Text"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblComputer)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(284, 240)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Computer"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblComputer
        '
        Me.lblComputer.AutoSize = True
        Me.lblComputer.Location = New System.Drawing.Point(9, 17)
        Me.lblComputer.Name = "lblComputer"
        Me.lblComputer.Size = New System.Drawing.Size(62, 13)
        Me.lblComputer.TabIndex = 0
        Me.lblComputer.Text = "lblComputer"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblUser)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(284, 240)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "User"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(9, 17)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(39, 13)
        Me.lblUser.TabIndex = 0
        Me.lblUser.Text = "lblUser"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lblSpecialDirectories)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(284, 240)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "SpecialDirectories"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblSpecialDirectories
        '
        Me.lblSpecialDirectories.AutoSize = True
        Me.lblSpecialDirectories.Location = New System.Drawing.Point(9, 20)
        Me.lblSpecialDirectories.Name = "lblSpecialDirectories"
        Me.lblSpecialDirectories.Size = New System.Drawing.Size(102, 13)
        Me.lblSpecialDirectories.TabIndex = 0
        Me.lblSpecialDirectories.Text = "lblSpecialDirectories"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtDrives)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(284, 240)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Drives"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtDrives
        '
        Me.txtDrives.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDrives.Location = New System.Drawing.Point(3, 3)
        Me.txtDrives.Multiline = True
        Me.txtDrives.Name = "txtDrives"
        Me.txtDrives.ReadOnly = True
        Me.txtDrives.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDrives.Size = New System.Drawing.Size(278, 234)
        Me.txtDrives.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.tabControl)
        Me.Name = "Form1"
        Me.Text = "Der Namespace My"
        Me.tabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents linkMainFormText As System.Windows.Forms.LinkLabel
    Friend WithEvents linkSaveSettingsOnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents linkOpenForms As System.Windows.Forms.LinkLabel
    Friend WithEvents lblComputer As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblSpecialDirectories As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtDrives As System.Windows.Forms.TextBox

End Class
