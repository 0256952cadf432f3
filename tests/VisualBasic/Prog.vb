Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Xunit

''' <summary>
''' Starts a built program of the repository under mono, feeds its input and returns what it prints.
''' </summary>
Module Prog

    Public ReadOnly Root As String = FindRoot(New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory))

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

    ''' <summary>Loads a built assembly by its own file, since several parts name theirs App.</summary>
    Public Function LoadType(assemblyFile As String, typeName As String) As Type
        Return Assembly.LoadFile(Path.Combine(Root, assemblyFile)).GetType(typeName, True)
    End Function

End Module
