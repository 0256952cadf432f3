Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The Windows Forms programs, their forms created in-process and driven through their controls.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' WndProc is protected, so it is fetched by reflection from TextBox and invoked on each box,
    ''' sending messages through the control's own handling instead of setting Text; Invoke throws
    ''' unless the box is a TextBox or derives from one.
    ''' </summary>
    Private Shared ReadOnly WndProc As MethodInfo = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>
    ''' The form is built from the loaded exe by its parameterless constructor and shown, so its
    ''' controls exist with handles before a test drives them.
    ''' </summary>
    Private Shared Function ShowForm(assemblyFile As String, typeName As String) As Form
        Dim form As Form = Activator.CreateInstance(LoadType(assemblyFile, typeName))
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Searching with True also looks inside nested containers, and Single fails the test when a
    ''' name is missing or matches more than one control.
    ''' </summary>
    Private Shared Function Find(form As Form, name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    ''' <summary>Types each character as a WM_CHAR message through the box's own key handling.</summary>
    Private Shared Function TypeInto(box As Control, keys As String) As String
        For Each c In keys
            ' Reading box.Handle creates the handle if needed; wParam carries the character code
            ' and lParam stays zero.
            WndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
        ' The whole Text is returned, so anything typed by an earlier call on the same box is part
        ' of the result.
        Return box.Text
    End Function

    <Fact>
    Public Sub TestFilterBox_EachBoxFiltersAsItsLabelSays()
        Using form = ShowForm("003_TestFilterTextBox/src/bin/Debug/TestFilterTextBox.exe", "TestFilterTextBox.TestFilterBox")
            ' Every box gets the same key sequence, and each expected string is what that box kept
            ' of it.
            Const keys = "01 9aFzö)as4)qlöQCx"
            Assert.Equal("01", TypeInto(Find(form, "FilterTextBox1"), keys))
            Assert.Equal("0194", TypeInto(Find(form, "FilterTextBox2"), keys))
            Assert.Equal("019aFa4C", TypeInto(Find(form, "FilterTextBox3"), keys))
            Assert.Equal(" aFzöasqlöQCx", TypeInto(Find(form, "FilterTextBox4"), keys))
            Assert.Equal("aö)as4)qlöQC", TypeInto(Find(form, "FilterTextBox5"), keys))
            ' vbBack arrives as character 8 and removes the last kept character, the "C" left by
            ' the previous call, since the box is not cleared between calls.
            Assert.Equal("aö)as4)qlöQ", TypeInto(Find(form, "FilterTextBox5"), vbBack))
            ' Clicking Button1 is expected to close the form, which disposes it.
            CType(Find(form, "Button1"), Button).PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub NameControlTest_ComposesTheName()
        Using form = ShowForm("044_NameControlTest/src/bin/Debug/NameControlTest.exe", "NameControlTest.Form1")
            Dim control As NameControl.NameControl = Find(form, "nameControl")
            Dim label = Find(form, "lblCompleteName")
            ' With all three parts empty, the label already shows a single space.
            Assert.Equal(" ", label.Text)
            Find(form, "txtFirstName").Text = "Anna"
            Find(form, "txtInitial").Text = "B"
            Assert.Equal("Anna B", label.Text)
            ' The property set on the control updates the label just as the text boxes do, with
            ' the last name put first and followed by a comma.
            control.LastName = "Schmidt"
            Assert.Equal("Schmidt, Anna B", label.Text)
            Assert.Equal({"Anna", "B", "Schmidt"}, {control.FirstName, control.Initial, control.LastName})
        End Using
    End Sub

    <Theory>
    <InlineData("049_MyWow/src/bin/Debug/MyWow.exe")>
    <InlineData("059_MyWow/src/bin/Debug/MyWow.exe")>
    Public Sub MyWow_LoadFillsTheTabs(exe As String)
        ' As the programs' MyApplication does with AuthenticationMode.Windows.
        Dim identity = Security.Principal.WindowsIdentity.GetCurrent()
        ' My.User reads this principal, so it has to be set before the form loads.
        Threading.Thread.CurrentPrincipal = New Security.Principal.WindowsPrincipal(identity)
        Using form = ShowForm(exe, "MyWow.Form1")
            Assert.Contains("My.Computer.Name = " & Environment.MachineName & Environment.NewLine, Find(form, "lblComputer").Text)
            Assert.StartsWith("My.User.Name = " & Environment.UserDomainName & "\" & Environment.UserName & Environment.NewLine & "My.User.IsAuthenticated = True" & Environment.NewLine &
                "Windows-Authentifizerung wird verwendet.", Find(form, "lblUser").Text)
            ' GetTempPath ends with a slash, and the program prints the path without it.
            Assert.Contains("Temp = " & Path.GetTempPath().TrimEnd("/"c) & Environment.NewLine, Find(form, "lblSpecialDirectories").Text)
            ' Only the 059 build is expected to fill txtDrives, with the root drive "/" first.
            If exe.StartsWith("059") Then Assert.StartsWith("Name: /" & vbCrLf, Find(form, "txtDrives").Text)
        End Using
    End Sub

End Class
