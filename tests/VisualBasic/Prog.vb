Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports Xunit

''' <summary>
''' Starts a built program of the repository under mono, feeds its input and returns what it prints.
''' </summary>
Module Prog

    Public ReadOnly Root As String = FindRoot(New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory))

    <DllImport("libX11")>
    Private Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Xvfb resets when its last client leaves, as a program or the other test project's host does, and a display
    ''' opened meanwhile fails: wait for a connection of this host's own, kept to its end, before forms or programs open theirs.
    ''' </summary>
    Sub New()
        For i = 1 To 50
            If XOpenDisplay(IntPtr.Zero) <> IntPtr.Zero Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    Private Function FindRoot(dir As DirectoryInfo) As String
        Return If(File.Exists(Path.Combine(dir.FullName, "Lernprogramme.slnx")), dir.FullName, FindRoot(dir.Parent))
    End Function

    Public Function Run(exe As String, Optional input As String = "", Optional workDir As String = Nothing) As String
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Root, exe) & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
            .RedirectStandardError = True, .StandardOutputEncoding = Encoding.UTF8, .WorkingDirectory = If(workDir, Root)}
        psi.EnvironmentVariables("LANG") = "C.UTF-8"
        psi.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Using p = Process.Start(psi)
            p.StandardInput.Write(input)
            p.StandardInput.Close()
            Dim errors = p.StandardError.ReadToEndAsync()
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, exe & " exit " & p.ExitCode & ": " & errors.Result)
            Return output
        End Using
    End Function

    ''' <summary>
    ''' Loads a built assembly by its own file, since several parts name theirs App. The tests' own references
    ''' load first: under mono they would otherwise bind to a loaded assembly of the same name.
    ''' </summary>
    Public Function LoadType(assemblyFile As String, typeName As String) As Type
        Array.ForEach(GetType(Prog).Assembly.GetReferencedAssemblies(), Sub(name) Assembly.Load(name))
        Return Assembly.LoadFile(Path.Combine(Root, assemblyFile)).GetType(typeName, True)
    End Function

End Module
