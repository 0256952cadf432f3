/*
 * Prints the shared version string twice, once bare and once after a caller-supplied prefix, by
 * calling two overloads of one method.
 */
using System;

namespace Überladen
{
    class Program
    {
        static void Main(string[] args)
        {
            ZeigeVersion();
            ZeigeVersion("Version: ");
        }


        public static void ZeigeVersion()
        {
            Console.WriteLine(version);
        }

        public static void ZeigeVersion(string ausgabetext)
        {
            // Plain concatenation, so any separator must already be in the prefix.
            Console.WriteLine(ausgabetext + version);
        }


        private static string version = "0.9a";
    }
}
