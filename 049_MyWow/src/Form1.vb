' On load, the form fills three labels with text read from the Visual Basic My namespace: facts
' about the computer, the signed-in user, and the paths of special folders. Each builder method
' writes "name = value" lines into its own StringBuilder and assigns the finished text to its
' label once. Three link labels open message boxes that report properties of My.Application. The
' label text is a snapshot taken at load and is not refreshed afterwards.
Imports System
Imports System.Environment
Imports System.Security
Imports System.Security.Principal
Imports System.Text

Public Class Form1

   ''' <summary>
   ''' Reads the main form's title through a With block on the application context; unlike the next
   ''' method, it has no Handles clause.
   ''' </summary>
   Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

      With My.Application.ApplicationContext
         MsgBox("ApplicationContext.MainForm.Text = " & _
               .MainForm.Text)
      End With
   End Sub

   ''' <summary>
   ''' Shows the caption of the form that the application framework's context holds as its main
   ''' form.
   ''' </summary>
   Private Sub LinkLabel1_LinkClicked_1(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
      Dim appContext As System.Windows.Forms.ApplicationContext

      appContext = My.Application.ApplicationContext
      MsgBox("appContext.MainForm.Text = " & _
               appContext.MainForm.Text)
   End Sub

   Private Sub LinkLabel2_LinkClicked( _
         ByVal sender As Object, _
         ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs _
         ) Handles LinkLabel2.LinkClicked
      ' Joining a Boolean with & turns it into the text "True" or "False".
      MsgBox("Application.SaveMySettingsOnExit = " & My.Application.SaveMySettingsOnExit)
   End Sub

   Private Sub LinkLabel3_LinkClicked( _
         ByVal sender As Object, _
         ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs _
         ) Handles LinkLabel3.LinkClicked
      ' The count includes this form, so it is at least 1 while the form is open.
      MsgBox("Application.OpenForms.Count = " & My.Application.OpenForms.Count)
   End Sub

   ''' <summary>
   ''' The three label builders do not depend on each other, so they can run in any order.
   ''' </summary>
   Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      createComputerLabelText()
      createUserLabelText()
      createDirectoriesLabelText()
   End Sub

   Private Sub createComputerLabelText()
      Dim computerLabelText As StringBuilder = New StringBuilder()

      With computerLabelText
         .Append("My.Computer.Clock.LocalTime = ")
         ' Append(Object) calls ToString on the value, so the time is formatted by the current
         ' culture.
         .Append(My.Computer.Clock.LocalTime)
         .Append(Environment.NewLine)
         .Append("My.Computer.Clock.TickCount = ")
         ' TickCount is the number of milliseconds since the system started.
         .Append(My.Computer.Clock.TickCount)
         .Append(Environment.NewLine)
         .Append("My.Computer.Info.OSPlatform = ")
         .Append(My.Computer.Info.OSPlatform)
         .Append(Environment.NewLine)
         .Append("My.Computer.Keyboard.CtrlKeyDown = ")
         ' Read once at load, so this is True only if Ctrl is held down while the form opens.
         .Append(My.Computer.Keyboard.CtrlKeyDown)
         .Append(Environment.NewLine)
         .Append("My.Computer.Mouse.WheelExists = ")
         .Append(My.Computer.Mouse.WheelExists)
         .Append(Environment.NewLine)
         .Append("My.Computer.Name = ")
         .Append(My.Computer.Name)
         .Append(Environment.NewLine)
         .Append("My.Computer.Network.IsAvailable = ")
         .Append(My.Computer.Network.IsAvailable)
         .Append(Environment.NewLine)

         lblComputer.Text = .ToString

      End With
   End Sub

   Private Sub createUserLabelText()
      Dim userLabelText As StringBuilder = New StringBuilder()
      Dim userNameData() As String

      With userLabelText
         .Append("My.User.Name = ")
         .Append(My.User.Name)
         .Append(Environment.NewLine)
         .Append("My.User.IsAuthenticated = ")
         .Append(My.User.IsAuthenticated)
         .Append(Environment.NewLine)
         If TypeOf My.User.CurrentPrincipal Is WindowsPrincipal Then
            .Append("Windows-Authentifizerung wird verwendet.")
            ' For example, "OFFICE\anna" splits into ("OFFICE", "anna"). Index 1 assumes the name
            ' contains a backslash.
            userNameData = Split(My.User.Name, "\")
            .Append("Domain des Benutzers: ")
            .Append(userNameData(0))
            .Append("Anmeldename des Benutzers: ")
            .Append(userNameData(1))
         End If
         ' The Windows lines are appended without line breaks between them, so they appear on one
         ' line after the authentication flag.
         lblUser.Text = .ToString
      End With
   End Sub

   Private Sub createDirectoriesLabelText()
      Dim SpecialDirectoriesText As StringBuilder = New StringBuilder()

      With SpecialDirectoriesText
         .Append("AllUsersApplicationData = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData)
         .Append(Environment.NewLine)
         .Append("CurrentUserApplicationData = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
         .Append(Environment.NewLine)
         .Append("Desktop = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.Desktop)
         .Append(Environment.NewLine)
         .Append("MyDocuments = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
         .Append(Environment.NewLine)
         .Append("MyMusic = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.MyMusic)
         .Append(Environment.NewLine)
         .Append("MyPictures = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.MyPictures)
         .Append(Environment.NewLine)
         .Append("ProgramFiles = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
         .Append(Environment.NewLine)
         .Append("Programs = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.Programs)
         .Append(Environment.NewLine)
         .Append("Temp = ")
         .Append(My.Computer.FileSystem.SpecialDirectories.Temp)
         .Append(Environment.NewLine)

         ' Each path line ends with a newline, so the label text ends with an empty line.
         lblSpecialDirectories.Text = .ToString
      End With
   End Sub
End Class
