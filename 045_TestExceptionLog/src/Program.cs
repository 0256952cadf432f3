/*
 * Tries to open a file and, if that throws any exception, logs a text message and then the
 * exception itself through a Logger set to Medium level.
 */
using System;
using System.IO;
using ExceptionLog;

namespace TestExceptionLog
{
    class Program
    {
        static void Main(string[] args)
        {
            Logger l = new Logger();
            l.LogLevel = LoggingLevel.Medium;
            try
            {
                File.Open(@"Z:\nichtvorhanden.txt", FileMode.Open);
            }
            catch (Exception e)
            {
                l.DoLog("Das hat leider nicht geklappt.");
                l.DoLog(e);
            }
        }
    }
}
