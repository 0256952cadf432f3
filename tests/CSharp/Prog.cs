/*
 * Finds the repository root by walking up from the test binaries to the folder holding the
 * solution file. It then starts a built program under mono with the given input, arguments and one
 * optional environment variable, asserts the exit code and returns standard output.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using Xunit;

/// <summary>Starts a built program of the repository under mono, feeds its input and returns what it prints.</summary>
static class Prog
{
    public static readonly string Root = FindRoot(new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory));

    static string FindRoot(DirectoryInfo dir) =>
        File.Exists(Path.Combine(dir.FullName, "Lernprogramme.slnx")) ? dir.FullName : FindRoot(dir.Parent);

    public static string Run(string exe, string input = "", string args = "", string env = null, int exitCode = 0)
    {
        var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(Root, exe) + "\" " + args)
        {
            UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true,
            RedirectStandardError = true, StandardOutputEncoding = Encoding.UTF8, WorkingDirectory = Root
        };
        // A fixed UTF-8 C locale keeps number formats and umlauts the same on every machine; env
        // holds a single NAME=value pair.
        psi.EnvironmentVariables["LANG"] = psi.EnvironmentVariables["LC_ALL"] = "C.UTF-8";
        if (env != null) psi.EnvironmentVariables[env.Split('=')[0]] = env.Split('=')[1];
        using (var p = Process.Start(psi))
        {
            // Stdin is closed after writing so a program reading to end of input sees EOF. Stderr
            // is read asynchronously while stdout is drained, so a full pipe on either side cannot
            // stall the child.
            p.StandardInput.Write(input);
            p.StandardInput.Close();
            var error = p.StandardError.ReadToEndAsync();
            string output = p.StandardOutput.ReadToEnd();
            p.WaitForExit();
            Assert.True(p.ExitCode == exitCode, exe + " exit " + p.ExitCode + ": " + error.Result);
            return output;
        }
    }
}
