/*
 * Shows a three-option console menu, reads one line and prints a message picked by its first
 * character, ignoring case.
 */
using System;

namespace Menü
{
    class Program
    {
        static void Main(string[] args)

        {
            Console.WriteLine("Bitte wählen Sie eine Funktion:\n" +
                "\n (S)tart" +
                "\n (H)ilfe" +
                "\n (E)nde\n");

            string menüAuswahl = Console.ReadLine();
            // Only the first character counts, so "hilfe" becomes "h" and then "H"; null or empty
            // input becomes "" and reaches the default case.
            menüAuswahl = string.IsNullOrEmpty(menüAuswahl) ? "" : menüAuswahl.Substring(0, 1);
            menüAuswahl = menüAuswahl.ToUpper();

            // Any other first character, such as a leading space, falls to default.
            switch (menüAuswahl)

            {
                case "S": Console.WriteLine("Programm läuft ...");
                    break;
                case "H": Console.WriteLine("Die Onlinehilfe wird geladen ...");
                    break;
                case "E": Console.WriteLine("Programm erfolgreich beendet.");
                    break;
                default: Console.WriteLine("Ihre Eingabe wurde ignoriert.");
                    break;
            }
        }
    }
}
