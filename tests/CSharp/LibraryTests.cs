/*
 * Tests two libraries directly, without starting a program. LoggerTests writes exceptions and
 * messages through an ExceptionLog Logger into a throwaway file and compares the lines read back,
 * ignoring the first line of each log. MetricsConverterTests checks the temperature conversions,
 * their lower bounds, and feet/inch–centimetre conversion both ways.
 */
using System;
using System.IO;
using System.Linq;
using ExceptionLog;
using MetricsConverter;
using Xunit;

public class LoggerTests
{
    /// <summary>
    /// Gets a unique temporary path and deletes the empty file there, so the Logger starts from no
    /// file. It then runs the log action and returns the written lines; the finally removes the
    /// file even when the action or the read fails.
    /// </summary>
    static string[] LogLines(LoggingLevel level, Action<Logger> log)
    {
        string file = Path.GetTempFileName();
        File.Delete(file);
        try
        {
            log(new Logger(file, level));
            return File.ReadAllLines(file);
        }
        finally { File.Delete(file); }
    }

    /// <summary>
    /// Throws and catches a real exception so it carries a stack trace and a TargetSite. The
    /// medium-level expectation names this method's exact signature, so renaming it or changing its
    /// parameters breaks that assertion.
    /// </summary>
    static void Fail(Logger logger)
    {
        try { throw new InvalidOperationException("kaputt"); }
        catch (Exception ex) { logger.DoLog(ex); }
    }

    [Fact]
    public void Levels_WriteMoreEachStep()
    {
        var low = LogLines(LoggingLevel.Low, Fail);
        var medium = LogLines(LoggingLevel.Medium, Fail);
        var high = LogLines(LoggingLevel.High, Fail);

        // Low writes only the message, medium adds Source and TargetSite, and high repeats those
        // three and then puts a StackTrace line at index 4.
        Assert.Equal(new[] { "Message: kaputt" }, low.Skip(1));
        Assert.Equal(new[] { "Message: kaputt", "Source: CSharpTests", "TargetSite: Void Fail(ExceptionLog.Logger)" }, medium.Skip(1));
        Assert.Equal(medium.Skip(1), high.Skip(1).Take(3));
        Assert.StartsWith("StackTrace: ", high[4]);
    }

    [Fact]
    public void Message_IsAppendedAfterABlankLine()
    {
        // Two messages give five lines: the first line, "eins", a blank separator, an unchecked
        // fourth line, then "zwei" at index 4.
        var lines = LogLines(LoggingLevel.High, logger => { logger.DoLog("eins"); logger.DoLog("zwei"); });
        Assert.Equal(5, lines.Length);
        Assert.Equal(new[] { "eins", "" }, lines.Skip(1).Take(2));
        Assert.Equal("zwei", lines[4]);
    }
}

public class MetricsConverterTests
{
    [Fact]
    public void Temperature_SixConversions()
    {
        Assert.Equal(212, Temperature.CelsiusToFahrenheit(100), 9);
        Assert.Equal(373.15, Temperature.CelsiusToKelvin(100), 9);
        Assert.Equal(100, Temperature.FahrenheitToCelsius(212), 9);
        Assert.Equal(273.15, Temperature.FahrenheitToKelvin(32), 9);
        Assert.Equal(32, Temperature.KelvinToFahrenheit(273.15), 9);
        Assert.Equal(-273.15, Temperature.KelvinToCelsius(0), 9);
    }

    [Fact]
    public void Temperature_BelowAbsoluteZeroThrows()
    {
        Assert.Equal(0, Temperature.CelsiusToKelvin(Temperature.MinValueCelsius), 9);
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.CelsiusToFahrenheit(-273.16));
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.CelsiusToKelvin(-273.16));
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.FahrenheitToCelsius(-459.68));
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.FahrenheitToKelvin(-459.68));
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.KelvinToFahrenheit(-0.01));
        Assert.Throws<ArgumentOutOfRangeException>(() => Temperature.KelvinToCelsius(-0.01));
    }

    [Fact]
    public void Length_BothWaysRound()
    {
        // 5 ft 10 in is 70 in × 2.54 = 177.8 cm, expected as 178. 180 cm is about 70.87 in,
        // expected as 5 ft 11. Both directions therefore round rather than truncate.
        Length.FeetInchToCm(5, 10, out int cm);
        Assert.Equal(178, cm);
        Length.CmToFeetInch(out int feet, out int inch, 180);
        Assert.Equal((5, 11), (feet, inch));
    }
}
