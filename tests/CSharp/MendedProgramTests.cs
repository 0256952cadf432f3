/*
 * Runs more built console programs through Prog.Run and checks their output. Some checks go beyond
 * plain text: timestamps are parsed back out of the output and compared in order, and a log file
 * is read from the program's build folder.
 */
using System;
using System.Globalization;
using System.IO;
using System.Text.RegularExpressions;
using Xunit;

/// <summary>The console parts whose classes were missing or whose faults were mended.</summary>
public class MendedProgramTests
{
    /// <summary>
    /// The digit sum of 987 is 9 + 8 + 7 = 24.
    /// </summary>
    [Fact]
    public void Stubs_DigitSumOfTheTypedNumber() =>
        Assert.Equal("Geben Sie bitte eine Ganzzahl ein: Die Quersumme lautet: 24\n", Prog.Run("005_Stubs/src/bin/Debug/Stubs.exe", "987\n"));

    [Fact]
    public void Schnittstelle_KreisAndPencilTellWhenTheyWereMade()
    {
        // Start is set one second back as a margin for the printed and reparsed time. The input
        // "x" answers the key prompt that the output shows between the two objects. The range
        // checks require the Kreis time to be no later than the Pencil time, so the circle is
        // created first.
        DateTime start = DateTime.Now.AddSeconds(-1);
        var match = Regex.Match(Prog.Run("017_Schnittstelle/src/bin/Debug/Schnittstelle.exe", "x"),
            @"^Kreis: Mittelpunkt \(1, 2\), Radius 3\nObjekt erstellt am: (.+)\nDrücken Sie eine beliebige Taste\.\.\.\nPencil: ein Bleistift\nObjekt erstellt am: (.+)\n$");
        Assert.True(match.Success);
        DateTime kreis = DateTime.Parse(match.Groups[1].Value, CultureInfo.InvariantCulture);
        DateTime pencil = DateTime.Parse(match.Groups[2].Value, CultureInfo.InvariantCulture);
        Assert.InRange(kreis, start, pencil);
        Assert.InRange(pencil, kreis, DateTime.Now);
    }

    /// <summary>
    /// Height 180 is typed first, then the weight. For example, 60 / 1.8² = 18.51852 and 70 / 1.8²
    /// = 21.60494, while at 27.77778 no rating line follows.
    /// </summary>
    [Theory]
    [InlineData("60", "Ihr BMI beträgt: 18.51852\nSie können ruhig noch etwas zunehmen.\n")]
    [InlineData("70", "Ihr BMI beträgt: 21.60494\nIhr BMI liegt im idealen Bereich!\n")]
    [InlineData("90", "Ihr BMI beträgt: 27.77778\n")]
    public void BodyMassIndex_Ratings(string gewicht, string expected) =>
        Assert.EndsWith("(in kg) ein: " + expected, Prog.Run("040_BodyMassIndex/src/bin/Debug/BodyMassIndex.exe", "180\n" + gewicht + "\n"));

    [Fact]
    public void TestExceptionLog_WritesMessageAndExceptionAtMedium()
    {
        // Old .log files are removed first so Assert.Single sees only the file this run writes.
        // MONO_IOMAP=all lets mono resolve paths case-insensitively and with backslashes.
        string dir = Path.Combine(Prog.Root, "045_TestExceptionLog/src/bin/Debug");
        foreach (string old in Directory.GetFiles(dir, "*.log")) File.Delete(old);

        Assert.Equal("", Prog.Run("045_TestExceptionLog/src/bin/Debug/TestExceptionLog.exe", env: "MONO_IOMAP=all"));

        string[] lines = File.ReadAllLines(Assert.Single(Directory.GetFiles(dir, "*_TestExceptionLog.exe.log")));
        // Seven lines are expected: a first line, the message and a blank line, then at indices 4
        // to 6 the exception's Message, Source and TargetSite. There is no StackTrace line,
        // matching the medium level.
        Assert.Equal(7, lines.Length);
        Assert.Equal(new[] { "Das hat leider nicht geklappt.", "" }, new[] { lines[1], lines[2] });
        Assert.StartsWith("Message: Could not find ", lines[4]);
        Assert.Equal("Source: mscorlib", lines[5]);
        Assert.StartsWith("TargetSite: ", lines[6]);
    }

    [Fact]
    public void Struktur_PrintsThePoint() =>
        Assert.Equal("PunktS: X = 3, Y = 4\n", Prog.Run("051_Struktur/src/bin/Debug/Struktur.exe"));

    [Fact]
    public void Kreis_056_ExitsCleanly() => Assert.Equal("", Prog.Run("056_Kreis/src/bin/Debug/Kreis.exe"));
}
