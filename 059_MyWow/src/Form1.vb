' Shows information about the running application, the computer, the current user, special folders
' and drives, all read through the Visual Basic My namespace. On load, four helper methods each
' build a block of text with a StringBuilder and write it into their own control: three labels and
' one text box. Each helper depends only on its own control, so the load order is not significant.
' Three link handlers show application-level values in message boxes when clicked. Every value is
' read at the moment of the call and is not refreshed afterwards.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Text

Public Class Form1

    Private Sub linkMainFormText_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkMainFormText.LinkClicked
        ' The application context's MainForm is the form the application treats as its main
        ' window, so this shows that window's caption.
        Dim appContext As ApplicationContext = My.Application.ApplicationContext
        MsgBox("appContext.MainForm.Text = " & appContext.MainForm.Text)
    End Sub

    Private Sub linkSaveSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSaveSettingsOnExit.LinkClicked
        ' The & operator turns the Boolean into the text True or False.
        MsgBox("Application.SaveMySettingsOnExit = " & My.Application.SaveMySettingsOnExit)
    End Sub

    Private Sub linkOpenForms_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOpenForms.LinkClicked
        Dim sb As New StringBuilder
        With sb
            ' The count comes first, then one line per open form, in the order the OpenForms
            ' collection enumerates them.
            .Append("Application.OpenForms.Count = " & My.Application.OpenForms.Count)
            .Append(Environment.NewLine)
            For Each frm As Form In My.Application.OpenForms
                .Append("Form.Text= ")
                .Append(frm.Text)
                .Append(Environment.NewLine)
            Next
            MsgBox(.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Each helper writes a separate control, so the helpers do not depend on one another's
    ''' results.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        createComputerLabelText()
        createUserLabelText()
        createDirectoriesLabelText()
        createDrivesInfo()
    End Sub

    ''' <summary>
    ''' Values are a snapshot taken at load time. For example, CtrlKeyDown is True only if Ctrl is
    ''' held while the form loads, and TickCount is the milliseconds since system start at that
    ''' moment.
    ''' </summary>
    Private Sub createComputerLabelText()
        Dim sb As New System.Text.StringBuilder
        With sb
            .Append("My.Computer.Clock.LocalTime = ")
            .Append(My.Computer.Clock.LocalTime)
            .Append(Environment.NewLine)
            .Append("My.Computer.Clock.TickCount = ")
            .Append(My.Computer.Clock.TickCount)
            .Append(Environment.NewLine)
            .Append("My.Computer.Info.OSPlatform = ")
            .Append(My.Computer.Info.OSPlatform)
            .Append(Environment.NewLine)
            .Append("My.Computer.Keyboard.CtrlKeyDown = ")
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
            Me.lblComputer.Text = .ToString
        End With
    End Sub

    Private Sub createUserLabelText()
        Dim sb As New System.Text.StringBuilder
        With sb
            .Append("My.User.Name = ")
            .Append(My.User.Name)
            .Append(Environment.NewLine)
            .Append("My.User.IsAuthenticated = ")
            .Append(My.User.IsAuthenticated)
            .Append(Environment.NewLine)
            ' The domain and login lines are added only for a Windows principal, whose name has
            ' the form DOMAIN\login.
            If TypeOf My.User.CurrentPrincipal Is System.Security.Principal.WindowsPrincipal Then
                .Append("Windows-Authentifizerung wird verwendet.")
                .Append(Environment.NewLine)
                Dim benutzer = Split(My.User.Name, "\")
                .Append("Domain des Benutzers: ")
                .Append(benutzer(0))
                .Append(Environment.NewLine)
                .Append("Anmeldename des Benutzers: ")
                .Append(benutzer(1))
                .Append(Environment.NewLine)
            End If
            Me.lblUser.Text = .ToString
        End With
    End Sub

    ''' <summary>
    ''' Each SpecialDirectories property is resolved to a full path at the moment it is read.
    ''' </summary>
    Private Sub createDirectoriesLabelText()
        Dim sb As New System.Text.StringBuilder
        With sb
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
            Me.lblSpecialDirectories.Text = .ToString
        End With
    End Sub

    ''' <summary>
    ''' Builds one block per ready drive, with a blank line between blocks, and puts the result in
    ''' the text box. If no drive is ready, the text box is left empty.
    ''' </summary>
    Public Sub createDrivesInfo()
        ' Siehe auch: http://msdn.microsoft.com/en-us/library/system.io.drivetype.aspx
        Dim sb As New System.Text.StringBuilder
        Dim drives = My.Computer.FileSystem.Drives
        For Each drive In drives
            ' Drives that are not ready, such as an empty removable drive, are skipped because
            ' their label, format and sizes cannot be read.
            If drive.IsReady Then
                With sb
                    .Append("Name: " & drive.Name & vbNewLine)
                    .Append("VolumeLabel: " & drive.VolumeLabel & vbNewLine)
                    .Append("DriveFormat: " & drive.DriveFormat & vbNewLine)
                    ' Concatenating the enum gives its numeric value, while the next line gives
                    ' its name; a fixed disk shows "3" here and "Fixed" below.
                    .Append("DriveType: " & drive.DriveType & vbNewLine)
                    .Append("DriveType.ToString: " & drive.DriveType.ToString & vbNewLine)
                    ' Sizes are in bytes. AvailableFreeSpace can be lower than TotalFreeSpace
                    ' because it takes the current user's disk quota into account.
                    .Append("TotalSize: " & drive.TotalSize & vbNewLine)
                    .Append("TotalFreeSpace: " & drive.TotalFreeSpace & vbNewLine)
                    .Append("AvailableFreeSpace: " & drive.AvailableFreeSpace & vbNewLine)
                    .Append("RootDirectory.FullName: " & drive.RootDirectory.FullName & vbNewLine)
                    .Append(vbNewLine)
                End With
            End If
        Next
        Me.txtDrives.Text = sb.ToString
    End Sub

End Class
