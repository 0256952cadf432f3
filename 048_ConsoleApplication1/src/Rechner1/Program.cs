/*
 * Reads two integers and an operator symbol from the console, then prints their sum, difference,
 * product or integer quotient, or an error text instead. Each branch fills one result string,
 * which is written once at the end.
 */
using System;

namespace Rechner1
{
    class Program
    {
        static void Main(string[] args)
        {
            // 1. Operanden und Operator abfragen
            Console.Write("Geben Sie den ersten Operanden ein: ");
            // int.Parse throws a FormatException on non-numeric input, and nothing catches it
            // here.
            int zahl1 = int.Parse(Console.ReadLine());

            Console.Write("Geben Sie den zweiten Operanden ein: ");
            int zahl2 = int.Parse(Console.ReadLine());

            Console.Write("Geben Sie den Operator ein (+,-,*,/): ");
            // The operator must match exactly, so input such as " +" with a space goes to the
            // invalid-operator branch.
            string operatorZeichen = Console.ReadLine();

            // 2. Berechnung durchführen
            string ergebnis;

            if (operatorZeichen == "+")
            {
                ergebnis = "Ergebnis: " + (zahl1 + zahl2);
            }
            else if (operatorZeichen == "-")
            {
                ergebnis = "Ergebnis: " + (zahl1 - zahl2);
            }
            else if (operatorZeichen == "*")
            {
                ergebnis = "Ergebnis: " + (zahl1 * zahl2);
            }
            else if (operatorZeichen == "/")
            {
                // This check is needed because integer division by zero throws a
                // DivideByZeroException.
                if (zahl2 == 0)
                {
                    ergebnis = "Fehler: Division durch Null!";
                }
                else
                {
                    // Integer division truncates toward zero: 7 / 2 gives 3, and -7 / 2 gives -3.
                    ergebnis = "Ergebnis: " + (zahl1 / zahl2);
                }
            }
            else
            {
                // Any other text, including empty input, ends up here.
                ergebnis = "Fehler: ungültiger Operator!";
            }
            
            // 3. Ergebnis ausgeben
            Console.WriteLine(ergebnis);
        }
    }
}
