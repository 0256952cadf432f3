/*
 * Runs each built console program of the repository through Prog.Run with fixed input and
 * arguments. Output is compared exactly, or only at its end when a prompt comes before the result.
 * Where output is random or time-dependent, only its shape or a relation between its numbers is
 * checked.
 */
using System;
using System.Globalization;
using System.Linq;
using Xunit;

/// <summary>One test per program, through its built exe, then the rules and error paths it rests on.</summary>
public class ProgramTests
{
    /// <summary>
    /// Read once when the class is first used; the two date programs must report the same English
    /// weekday, taken from InvariantCulture.
    /// </summary>
    static readonly string Weekday = DateTime.Now.ToString("dddd", CultureInfo.InvariantCulture);

    [Fact]
    public void Parameter_SquaresACopy() =>
        Assert.Equal("4 ist die Quadratzahl von 2.\n", Prog.Run("002_Parameter/src/bin/Debug/Parameter.exe"));

    /// <summary>
    /// 12 + (-17) = -5, so a negative second number must be read too.
    /// </summary>
    [Fact]
    public void ConsoleApplication1_Adds() =>
        Assert.EndsWith("Die Summe ist: -5\n", Prog.Run("004_ConsoleApplication1/src/bin/Debug/ConsoleApplication1.exe", "12\n-17\n"));

    [Fact]
    public void Zerlegen_SplitsIntoThree() =>
        Assert.Equal("1. Teilstring: -99-\n2. Teilstring: -*-\n3. Teilstring: -4-\n", Prog.Run("006_Zerlegen/src/bin/Debug/Zerlegen.exe"));

    [Fact]
    public void HelloUser_PrintsAnEmptyLine() =>
        Assert.Equal("\n", Prog.Run("007_HelloUser/src/bin/Debug/HelloUser.exe", args: "Anna"));

    /// <summary>
    /// MONO_TRACE_LISTENER=Console.Out makes mono's default trace listener write to standard
    /// output, where "Hallo Welt!" is expected.
    /// </summary>
    [Fact]
    public void DebuggenLight_WritesToTheTraceListener() =>
        Assert.Equal("Hallo Welt!\n", Prog.Run("008_DebuggenLight/src/bin/Debug/DebuggenLight.exe", env: "MONO_TRACE_LISTENER=Console.Out"));

    /// <summary>
    /// With 7 and 2, both '/' and ':' give integer 3 (7 / 2 truncated), and any other operator
    /// prints the error.
    /// </summary>
    [Theory]
    [InlineData("+", "Ergebnis: 9")]
    [InlineData("-", "Ergebnis: 5")]
    [InlineData("*", "Ergebnis: 14")]
    [InlineData("/", "Ergebnis: 3")]
    [InlineData(":", "Ergebnis: 3")]
    [InlineData("%", "Fehler: ungültiger Operator!")]
    public void Rechner2_Operators(string op, string expected) =>
        Assert.EndsWith("(+,-,*,/): " + expected + "\n", Prog.Run("009_Rechner2/src/bin/Debug/Rechner2.exe", "7\n2\n" + op + "\n"));

    /// <summary>
    /// The division by zero is not caught here, so the program must end with exit code 1, which
    /// Prog.Run asserts.
    /// </summary>
    [Fact]
    public void Rechner2_DivisionByZeroThrows() =>
        Prog.Run("009_Rechner2/src/bin/Debug/Rechner2.exe", "7\n0\n/\n", exitCode: 1);

    [Fact]
    public void Wochentag_RefAndOut()
    {
        // The ref and the out variant must print the identical weekday line.
        Assert.Equal("Heute ist " + Weekday + "\n", Prog.Run("010_Wochentagref/src/bin/Debug/Wochentagref.exe"));
        Assert.Equal("Heute ist " + Weekday + "\n", Prog.Run("034_Wochentagout/src/bin/Debug/Wochentagout.exe"));
    }

    /// <summary>
    /// These programs must print nothing and exit with 0.
    /// </summary>
    [Theory]
    [InlineData("011_StrukturEigenschaften/src/bin/Debug/StrukturEigenschaften.exe")]
    [InlineData("029_berwachungsfenster/src/bin/Debug/berwachungsfenster.exe")]
    [InlineData("030_IfAnweisung/src/bin/Debug/IfAnweisung.exe")]
    public void SilentPrograms_ExitCleanly(string exe) => Assert.Equal("", Prog.Run(exe));

    /// <summary>
    /// Only the time's shape (two digits, a colon, two digits) is checked, since its value changes.
    /// </summary>
    [Fact]
    public void BedingteKompilierung_PrintsStartAndTime() =>
        Assert.Matches(@"^Das Programm wurde gestartet\.\nAktuelle Uhrzeit: \d\d:\d\d\n$", Prog.Run("013_BedingteKompilierung/src/bin/Debug/BedingteKompilierung.exe"));

    /// <summary>
    /// The local array shows the same squares 1 to 100 as the method's return, so the method's
    /// changes reach the caller's array.
    /// </summary>
    [Fact]
    public void VorsichtFalle_ArrayChangedByTheMethod() =>
        Assert.Equal("Rückgabe der Methode: 1 4 9 16 25 36 49 64 81 100 \n\nInhalt des lokalem Arrays:\n1 4 9 16 25 36 49 64 81 100 \n",
            Prog.Run("014_VorsichtFalle/src/bin/Debug/VorsichtFalle.exe"));

    /// <summary>
    /// The exact comparison allows nothing but the prompt and the two headings for an input of 1000
    /// rounds.
    /// </summary>
    [Fact]
    public void StringPerformance_RunsBothTests() =>
        Assert.Equal("Anzahl der Durchläufe? Teste string-Objekt...\n\nTeste StringBuilder-Objekt...\n", Prog.Run("015_StringPerformance/src/bin/Debug/StringPerformance.exe", "1000\n"));

    /// <summary>
    /// Diameters 2 and 10 give π · 1² ≈ 3.14159265358979 and π · 5² ≈ 78.5398163397448 cm². The
    /// final 0 still prints an area of 0.
    /// </summary>
    [Fact]
    public void Kreisflaeche_ComputesUntilZero()
    {
        string output = Prog.Run("018_Kreisflche/src/bin/Debug/Kreisflche.exe", "2\n10\n0\n");
        Assert.Contains("beträgt 3.14159265358979 cm²\nDurchmesser (cm): Die Fläche des Kreises beträgt 78.5398163397448 cm²\n", output);
        Assert.EndsWith("beträgt 0 cm²\n", output);
    }

    /// <summary>
    /// Same input, but the output must end with the prompt that read 0, with no area computed for
    /// it.
    /// </summary>
    [Fact]
    public void Kreisflaechebreak_EndsOnZeroWithoutArea()
    {
        string output = Prog.Run("046_Kreisflchebreak/src/bin/Debug/Kreisflchebreak.exe", "2\n10\n0\n");
        Assert.Contains("beträgt 3.14159265358979 cm²\nDurchmesser (cm): Die Fläche des Kreises beträgt 78.5398163397448 cm²\n", output);
        Assert.EndsWith("cm²\nDurchmesser (cm): ", output);
    }

    [Fact]
    public void Index_PrintsSixthEntry() => Assert.Equal("36\n", Prog.Run("019_Index/src/bin/Debug/Index.exe"));

    /// <summary>
    /// No trailing newline is expected, so the message is written without a line end.
    /// </summary>
    [Fact]
    public void ServicePack2_AsksToCheck() =>
        Assert.Equal("Bitte prüfen Sie, ob ein Service Pack verfügbar ist!", Prog.Run("020_ServicePack2/src/bin/Debug/ServicePack2.exe"));

    [Fact]
    public void Ausnahmen_DividesAndRethrows()
    {
        // -7 / 2 gives -3 because integer division truncates toward zero. A word as dividend and a
        // zero divisor must both end with exit code 1.
        Assert.EndsWith("Der Quotient ist: -3\n", Prog.Run("023_Ausnahmen/src/bin/Debug/Ausnahmen.exe", "-7\n2\n"));
        Prog.Run("023_Ausnahmen/src/bin/Debug/Ausnahmen.exe", "sieben\n2\n", exitCode: 1);
        Prog.Run("023_Ausnahmen/src/bin/Debug/Ausnahmen.exe", "7\n0\n", exitCode: 1);
    }

    [Fact]
    public void Klassen_PersonAndLehrer() =>
        Assert.Equal("base.ToString: Klassen.Person\nDie Person heisst: Meier. Sie ist 34 Jahre alt.\n\nMüller\n30\nMathe\n",
            Prog.Run("024_Klassen/src/Klassen/bin/Debug/Klassen.exe", "x"));

    [Fact]
    public void Methodenuebergreifend_BothMethodsReadTheField() =>
        Assert.Equal("0.9\n0.9\n", Prog.Run("025_Methodenbergreifend/src/bin/Debug/Methodenbergreifend.exe"));

    [Fact]
    public void HelloWorld() => Assert.Equal("Hello World\n", Prog.Run("026_HelloWorld/src/bin/Debug/HelloWorld.exe"));

    /// <summary>
    /// For each variable the type, its base types and the assembly name are expected one per line.
    /// </summary>
    [Fact]
    public void Datentypen_ShowsTypesAndBases()
    {
        string output = Prog.Run("027_Datentypen/src/Datentypen/bin/Debug/Datentypen.exe");
        Assert.Contains("Variable i\nSystem.Int32\nSystem.ValueType\nSystem.Object\nmscorlib", output);
        Assert.Contains("Variable s\nSystem.String\nSystem.Object\nmscorlib", output);
        Assert.Contains("Variable v\nSystem.Double\nSystem.ValueType\nmscorlib", output);
    }

    /// <summary>
    /// The capacity starts at 100 with a maximum of 1000 and a length of 0. The 21 characters of
    /// "Hallo du schöne Welt!" then set the length to 21.
    /// </summary>
    [Fact]
    public void StringbuilderInfo_CapacityGrows()
    {
        string output = Prog.Run("028_My/src/StringbuilderInfo/bin/Debug/StringbuilderInfo.exe");
        Assert.StartsWith("\nKapazität (max): 1000\nKapazität      : 100\nLänge          : 0\n", output);
        Assert.EndsWith("Länge          : 21\nInhalt         : Hallo du schöne Welt!\n\n", output);
    }

    /// <summary>
    /// The arguments "a b" are printed at indices 0 and 1, and i ends at 2, the argument count.
    /// </summary>
    [Fact]
    public void Gueltigkeitsbereich_CountsArguments() =>
        Assert.Equal("0. Argument: a\n1. Argument: b\nInhalt von i: 2\n", Prog.Run("032_Gltigkeitsbereich/src/bin/Debug/Gltigkeitsbereich.exe", args: "a b"));

    /// <summary>
    /// Keeps every all-digit word; the w != "" test is needed because All is true for an empty
    /// word. The second number n and the third must satisfy third = n(n + 1) / 2, the sum of 1 to
    /// n; for example, n = 100 gives 5050.
    /// </summary>
    [Fact]
    public void Performance_SumsUpToTheCount()
    {
        var numbers = Prog.Run("033_Performance/src/bin/Debug/Performance.exe").Split(' ').Select(w => w.Trim()).Where(w => w.All(char.IsDigit) && w != "").Select(long.Parse).ToArray();
        Assert.Equal(numbers[1] * (numbers[1] + 1) / 2, numbers[2]);
    }

    [Fact]
    public void GrossKlein_EndingsAndStarts() =>
        Assert.Equal("Mittwoch\nSamstag\nSonntag\n", Prog.Run("035_GroKlein/src/bin/Debug/GroKlein.exe"));

    [Fact]
    public void Ueberladen_BothOverloads() =>
        Assert.Equal("0.9a\nVersion: 0.9a\n", Prog.Run("037_berladen/src/bin/Debug/berladen.exe"));

    /// <summary>
    /// Both versions must print radii 1, 3, 2 before and 1, 2, 3 after sorting in ascending order.
    /// </summary>
    [Theory]
    [InlineData("031_KreiseSortieren/src/bin/Debug/KreiseSortieren.exe")]
    [InlineData("038_KreiseSortieren/src/bin/Debug/KreiseSortieren.exe")]
    public void KreiseSortieren_SortsByRadius(string exe) =>
        Assert.Equal("Vor der Sortierung:\n   Radius = 1\n   Radius = 3\n   Radius = 2\nNach der Sortierung:\n   Radius = 1\n   Radius = 2\n   Radius = 3\n",
            Prog.Run(exe));

    /// <summary>
    /// The caret sits under index 7, the 'f' where "folge" starts in "Zeichenfolge". "Tolge" occurs
    /// nowhere and is reported as not found.
    /// </summary>
    [Fact]
    public void Suchen_MarksTheMatchOrReportsNone()
    {
        Assert.EndsWith("durchsucht werden? Zeichenfolge\n       ^\n", Prog.Run("039_Suchen/src/bin/Debug/Suchen.exe", "folge\n"));
        Assert.EndsWith("durchsucht werden? 'Tolge' wurde nicht gefunden!\n", Prog.Run("039_Suchen/src/bin/Debug/Suchen.exe", "Tolge\n"));
    }

    /// <summary>
    /// The output is random, so only its rules are checked: every number lies in 0 to 11, all but
    /// the last exceed 1, and the last, 0 or 1, ends the drawing.
    /// </summary>
    [Fact]
    public void Behauptung_DrawsUntilZeroOrOne()
    {
        var numbers = Prog.Run("041_Behauptung/src/bin/Debug/Behauptung.exe").Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries).Select(int.Parse).ToArray();
        Assert.All(numbers, n => Assert.InRange(n, 0, 11));
        Assert.All(numbers.Take(numbers.Length - 1), n => Assert.True(n > 1));
        Assert.InRange(numbers.Last(), 0, 1);
    }

    /// <summary>
    /// 3 and 8 give 8. "acht" is no number and counts as 0, which is larger than -5.
    /// </summary>
    [Fact]
    public void Methoden_LargerNumberAndNonNumberAsZero()
    {
        Assert.EndsWith("Die größere Zahl ist: 8\n", Prog.Run("042_Methoden/src/bin/Debug/Methoden.exe", "3\n8\n"));
        Assert.EndsWith("Die größere Zahl ist: 0\n", Prog.Run("042_Methoden/src/bin/Debug/Methoden.exe", "-5\nacht\n"));
    }

    [Fact]
    public void ConsoleApplication1_048_Adds() =>
        Assert.EndsWith("Die Summe ist: 34\n", Prog.Run("048_ConsoleApplication1/src/ConsoleApplication1/bin/Debug/ConsoleApplication1.exe", "30\n4\n"));

    /// <summary>
    /// Unlike Rechner2, ':' is rejected here and a zero divisor is reported instead of thrown; -7 /
    /// 2 still truncates to -3.
    /// </summary>
    [Theory]
    [InlineData("7\n2\n+\n", "Ergebnis: 9")]
    [InlineData("7\n2\n-\n", "Ergebnis: 5")]
    [InlineData("7\n2\n*\n", "Ergebnis: 14")]
    [InlineData("-7\n2\n/\n", "Ergebnis: -3")]
    [InlineData("7\n0\n/\n", "Fehler: Division durch Null!")]
    [InlineData("7\n2\n:\n", "Fehler: ungültiger Operator!")]
    public void Rechner1_Operators(string input, string expected) =>
        Assert.EndsWith("(+,-,*,/): " + expected + "\n", Prog.Run("048_ConsoleApplication1/src/Rechner1/bin/Debug/Rechner1.exe", input));

    /// <summary>
    /// "s", "Hilfe" and "E" each select their message. Unknown input and no input at all (stdin
    /// closed at once) are both ignored.
    /// </summary>
    [Theory]
    [InlineData("s\n", "Programm läuft ...")]
    [InlineData("Hilfe\n", "Die Onlinehilfe wird geladen ...")]
    [InlineData("E\n", "Programm erfolgreich beendet.")]
    [InlineData("x\n", "Ihre Eingabe wurde ignoriert.")]
    [InlineData("", "Ihre Eingabe wurde ignoriert.")]
    public void Menue_Choices(string input, string expected) =>
        Assert.EndsWith(" (E)nde\n\n" + expected + "\n", Prog.Run("050_Men/src/Men_/bin/Debug/Men_.exe", input));

    [Fact]
    public void Parameterauflistung_ThreeWaysToPassParams() =>
        Assert.Equal("9\n9\n9\n", Prog.Run("052_Parameterauflistung/src/bin/Debug/Parameterauflistung.exe"));

    /// <summary>
    /// 7.5 beats -2; the decimal point in input and output follows the locale that Prog.Run sets.
    /// </summary>
    [Fact]
    public void Maximum_OfTwoFloats() =>
        Assert.EndsWith("Maximum: 7.5\n", Prog.Run("053_Maximum/src/bin/Debug/Maximum.exe", "7.5\n-2\n"));

    /// <summary>
    /// A task needs spaces around the operator, so "7/2" is invalid, as is a word for a number. ':'
    /// divides like '/' (7 : 2 = 3), while '%' is an unknown operator.
    /// </summary>
    [Theory]
    [InlineData("12 * 3", "Ergebnis: 36")]
    [InlineData("7 : 2", "Ergebnis: 3")]
    [InlineData("7 / 0", "Fehler: Division durch Null!")]
    [InlineData("7 % 2", "Fehler: ungültiger Operator!")]
    [InlineData("7/2", "Ungültige Eingabe.")]
    [InlineData("sieben / 2", "Ungültige Eingabe.")]
    public void Rechner3_Tasks(string input, string expected) =>
        Assert.Equal("Geben Sie eine Aufgabe ein: " + expected + "\n", Prog.Run("055_My/src/Rechner3/bin/Debug/Rechner3.exe", input + "\n"));

    /// <summary>
    /// 24.5 °C × 9/5 + 32 = 76.1 °F and 24.5 + 273.15 = 297.65 K. 301.4 K − 273.15 = 28.25 °C,
    /// which is 82.85 °F.
    /// </summary>
    [Fact]
    public void Metrics_ConvertsSamples()
    {
        string output = Prog.Run("058_Metrics/src/bin/Debug/Metrics.exe", "x");
        Assert.StartsWith("in (Celsius): 24.5\nout (Fahrenheit): 76.1\nout (Kelvin): 297.65\n\nin (Kelvin): 301.4\nout (Fahrenheit): 82.85\nout (Celsius): 28.25\n", output);
        Assert.EndsWith("Celsuis-Wert ist: -273.15\ncm: 190\n6 feet, 3 inch\n3\n4\n4\n", output);
    }

    /// <summary>
    /// The word "fünf" and 99999999999, above int.MaxValue, are expected to be skipped, leaving 5 6
    /// 7. The capacity has grown to 4 by then, and TrimToSize cuts it to the count of 3.
    /// </summary>
    [Fact]
    public void Extrahieren_GrowsIgnoresAndTrims()
    {
        string output = Prog.Run("060_Extrahieren/src/bin/Debug/Extrahieren.exe", "5\nfünf\n99999999999\n6\n7\n\n");
        Assert.Contains("Ungültige Eingabe wird ignoriert!\n\nInhalt des Arrays   : 5 \n", output);
        Assert.Contains("Inhalt des Arrays   : 5 6 7 \nKapazität des Arrays: 4 Elemente\nAnzahl der Elemente : 3\n", output);
        Assert.EndsWith("TrimToSize durchgeführt. Neue Kapazität des Arrays: 3 Elemente\n\n", output);
    }

    /// <summary>
    /// 12 = 2 · 2 · 3, and the prime 7 has itself as its only factor; versions 021 and 061 must
    /// give the same answers.
    /// </summary>
    [Theory]
    [InlineData("021", "12", "2 2 3")]
    [InlineData("021", "7", "7")]
    [InlineData("061", "12", "2 2 3")]
    [InlineData("061", "7", "7")]
    public void Primfaktoren(string part, string zahl, string teiler) =>
        Assert.EndsWith("Die Teiler von " + zahl + " lauten: " + teiler + "\n", Prog.Run(part + "_Primfaktoren/src/bin/Debug/Primfaktoren.exe", zahl + "\n"));
}
