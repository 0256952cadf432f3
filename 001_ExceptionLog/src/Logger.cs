using System;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.IO;

namespace ExceptionLog
{
    /// <summary>
    /// Provides functionality to write application exception messages to a log file.
    /// </summary>
    public class Logger
    {
        /// <summary>
        /// Gets or sets a value indicating the amount of information to be written to the log file.
        /// </summary>
        public LoggingLevel LogLevel { get; set; }

        /// <summary>
        /// Gets the location and name of the log file.
        /// </summary>
        public string LogFile { get; private set; }

        /// <summary>
        /// Initializes a new instaance of the <see cref="Logger"/> object with a default setting.
        /// </summary>
        public Logger()
        {
            this.LogLevel = LoggingLevel.High;

            string date = DateTime.Now.ToShortDateString();
            // ToShortDateString follows the current culture and can contain '/', which is invalid
            // in a file name; each such character becomes '-', so one file per culture-formatted
            // day results.
            foreach (char invalid in Path.GetInvalidFileNameChars())
                date = date.Replace(invalid, '-');

            StringBuilder sb = new StringBuilder();
            sb.Append(Application.StartupPath);
            sb.Append(@"\");
            sb.Append(date);
            sb.Append("_");
            // Only the executable's file name is used, so the log sits in the startup folder
            // beside the program rather than repeating its full path.
            sb.Append(Path.GetFileName(Application.ExecutablePath));
            sb.Append(".log");

            this.LogFile = sb.ToString();
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="Logger"/> object with a specific log file name.
        /// </summary>
        /// <param name="logFile">Specifies the location and name of the log file.</param>
        public Logger(string logFile)
        {
            // The one-argument constructor defaults to the most detailed level, matching the
            // parameterless constructor.
            this.LogLevel = LoggingLevel.High;
            this.LogFile = logFile;
        }

        /// <summary>
        /// /// Initializes a new instance of the <see cref="Logger"/> object with a specific log file name and a <see cref="LoggingLevel"/>.
        /// </summary>
        /// <param name="logFile">Specifies the location and name of the log file.</param>
        /// <param name="logLevel">The amount of information to be written to the log.</param>
        public Logger(string logFile, LoggingLevel logLevel)
        {
            this.LogFile = logFile;
            this.LogLevel = logLevel;
        }

        /// <summary>
        /// Writes an <see cref="Exception"/> object to the application log file.
        /// </summary>
        /// <param name="ex">The <see cref="Exception"/> object.</param>
        public void DoLog(Exception ex)
        {
            StreamWriter sw = openLogFile();

            // A null writer means the log could not be opened; the entry is silently dropped
            // rather than raising a second error while reporting the first.
            if (sw != null)
            {
                try
                {
                    writeDateTime(sw);
                    writeException(sw, ex, this.LogLevel);
                }
                finally
                {
                    // The file is closed after every entry, so each call reopens it and no handle
                    // stays open between calls.
                    sw.Close();
                }
            }
        }

        /// <summary>
        /// Appends the specified message to the application log file.
        /// </summary>
        /// <param name="msg">The message to append to the log file</param>
        public void DoLog(string msg)
        {
            StreamWriter sw = openLogFile();

            if (sw != null)
            {
                try
                {
                    writeDateTime(sw);
                    sw.WriteLine(msg);
                }
                finally
                {
                    sw.Close();
                }
            }
        }

        private StreamWriter openLogFile()
        {
            StreamWriter sw = null;

            // Any failure to open or create the file is swallowed and null is returned, so logging
            // never throws on a missing or read-only location.
            try
            {
                // if the file exists append to the file, otherwise create a new file
                if (File.Exists(this.LogFile))
                {
                    // Existing logs are appended to, and a blank line is written first so each new
                    // entry is separated from the previous one.
                    sw = File.AppendText(this.LogFile);
                    sw.WriteLine();
                }
                else
                {
                    sw = File.CreateText(this.LogFile);
                }
            }
            catch
            {
                // if can't write to log file, then continue because the exception is most likely caused because
                // there is no place to write to.

            }

            return sw;
        }

        private void writeDateTime(StreamWriter sw)
        {
            // Writes the date and time log entry was written
            try
            {
                StringBuilder sb = new StringBuilder();
                // Date and time are read separately from DateTime.Now, so an entry written exactly
                // at midnight can pair one day's date with the next day's time.
                sb.Append(DateTime.Now.ToShortDateString());
                sb.Append(" - ");
                sb.Append(DateTime.Now.ToLongTimeString());
                sw.WriteLine(sb.ToString());
            }
            catch
            {
                throw;
            }
        }

        private void writeException(StreamWriter sw, Exception ex, LoggingLevel logLevel)
        {
            // Levels are cumulative: Low writes the message, Medium adds source and failing
            // method, High adds the stack trace. A value outside the enum writes nothing but the
            // time stamp.
            switch (logLevel)
            {
                case LoggingLevel.Low:
                    // A null ex throws NullReferenceException here; the writer is still closed by
                    // the caller's finally block.
                    sw.WriteLine("Message: " + ex.Message);
                    break;
                case LoggingLevel.Medium:
                    sw.WriteLine("Message: " + ex.Message);

                    if (ex.Source != null)
                        sw.WriteLine("Source: " + ex.Source);

                    if (ex.TargetSite != null)
                        sw.WriteLine("TargetSite: " + ex.TargetSite.ToString());
            
                    break;
                case LoggingLevel.High:
                    sw.WriteLine("Message: " + ex.Message);

                    if (ex.Source != null)
                        sw.WriteLine("Source: " + ex.Source);

                    if (ex.TargetSite != null)
                        sw.WriteLine("TargetSite: " + ex.TargetSite.ToString());

                    // StackTrace is null for an exception that was created but never thrown, so
                    // the line is skipped then.
                    if (ex.StackTrace != null)
                        sw.WriteLine("StackTrace: " + ex.StackTrace);

                    break;
            }
        }
    }

    /// <summary>
    /// Specifies the amount of data to be written to an exception log file.
    /// </summary>
    public enum LoggingLevel
    {
        /// <summary>
        /// Writes minimal data to the log file. <see cref="Exception.Message"/> is the only information written to the log file.
        /// </summary>
        Low,
        /// <summary>
        /// Writes most of the data available to the <see cref="Exception"/>.
        /// </summary>
        Medium,
        /// <summary>
        /// Writes all the data avaialble to the <see cref="Exception"/>.
        /// </summary>
        High
    }
}
