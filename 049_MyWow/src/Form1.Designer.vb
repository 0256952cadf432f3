<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
   Inherits System.Windows.Forms.Form

   'Form overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.tabControl = New System.Windows.Forms.TabControl()
      Me.TabPage1 = New System.Windows.Forms.TabPage()
      Me.TabPage2 = New System.Windows.Forms.TabPage()
      Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
      Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
      Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
      Me.lblComputer = New System.Windows.Forms.Label()
      Me.TabPage3 = New System.Windows.Forms.TabPage()
      Me.lblUser = New System.Windows.Forms.Label()
      Me.TabPage4 = New System.Windows.Forms.TabPage()
      Me.lblSpecialDirectories = New System.Windows.Forms.Label()
      Me.tabControl.SuspendLayout()
      Me.TabPage1.SuspendLayout()
      Me.TabPage2.SuspendLayout()
      Me.TabPage3.SuspendLayout()
      Me.TabPage4.SuspendLayout()
      Me.SuspendLayout()
      '
      'tabControl
      '
      Me.tabControl.Controls.Add(Me.TabPage1)
      Me.tabControl.Controls.Add(Me.TabPage2)
      Me.tabControl.Controls.Add(Me.TabPage3)
      Me.tabControl.Controls.Add(Me.TabPage4)
      Me.tabControl.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tabControl.Location = New System.Drawing.Point(0, 0)
      Me.tabControl.Name = "tabControl"
      Me.tabControl.SelectedIndex = 0
      Me.tabControl.Size = New System.Drawing.Size(292, 266)
      Me.tabControl.TabIndex = 0
      '
      'TabPage1
      '
      Me.TabPage1.Controls.Add(Me.LinkLabel3)
      Me.TabPage1.Controls.Add(Me.LinkLabel2)
      Me.TabPage1.Controls.Add(Me.LinkLabel1)
      Me.TabPage1.Location = New System.Drawing.Point(4, 22)
      Me.TabPage1.Name = "TabPage1"
      Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage1.Size = New System.Drawing.Size(284, 240)
      Me.TabPage1.TabIndex = 0
      Me.TabPage1.Text = "Application"
      Me.TabPage1.UseVisualStyleBackColor = True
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
      'LinkLabel1
      '
      Me.LinkLabel1.AutoSize = True
      Me.LinkLabel1.Location = New System.Drawing.Point(20, 20)
      Me.LinkLabel1.Name = "LinkLabel1"
      Me.LinkLabel1.Size = New System.Drawing.Size(171, 13)
      Me.LinkLabel1.TabIndex = 0
      Me.LinkLabel1.TabStop = True
      Me.LinkLabel1.Text = ".ApplicationContext.MainForm.Text"
      '
      'LinkLabel2
      '
      Me.LinkLabel2.AutoSize = True
      Me.LinkLabel2.Location = New System.Drawing.Point(20, 56)
      Me.LinkLabel2.Name = "LinkLabel2"
      Me.LinkLabel2.Size = New System.Drawing.Size(115, 13)
      Me.LinkLabel2.TabIndex = 1
      Me.LinkLabel2.TabStop = True
      Me.LinkLabel2.Text = "SaveMySettingsOnExit"
      '
      'LinkLabel3
      '
      Me.LinkLabel3.AutoSize = True
      Me.LinkLabel3.Location = New System.Drawing.Point(20, 92)
      Me.LinkLabel3.Name = "LinkLabel3"
      Me.LinkLabel3.Size = New System.Drawing.Size(92, 13)
      Me.LinkLabel3.TabIndex = 2
      Me.LinkLabel3.TabStop = True
      Me.LinkLabel3.Text = "OpenForms.Count"
      '
      'lblComputer
      '
      Me.lblComputer.AutoSize = True
      Me.lblComputer.Location = New System.Drawing.Point(9, 17)
      Me.lblComputer.Name = "lblComputer"
      Me.lblComputer.Size = New System.Drawing.Size(39, 13)
      Me.lblComputer.TabIndex = 0
      Me.lblComputer.Text = "Label1"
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
      Me.lblUser.Text = "Label1"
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
      Me.lblSpecialDirectories.Size = New System.Drawing.Size(39, 13)
      Me.lblSpecialDirectories.TabIndex = 0
      Me.lblSpecialDirectories.Text = "Label1"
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
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents tabControl As System.Windows.Forms.TabControl
   Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
   Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
   Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
   Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
   Friend WithEvents lblComputer As System.Windows.Forms.Label
   Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
   Friend WithEvents lblUser As System.Windows.Forms.Label
   Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
   Friend WithEvents lblSpecialDirectories As System.Windows.Forms.Label

End Class
