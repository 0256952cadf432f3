/*
 * Reads two integers and an operator symbol from the console, picks the arithmetic through a
 * switch on that symbol and prints either the result or an error text.
 */
using System;

namespace Rechner2
{
    class Program
    {
        static void Main(string[] args)
        {
            Console.Write("Geben Sie den ersten Operanden ein: ");
            // Int32.Parse throws on non-numeric or out-of-range input, so the program ends before
            // asking for the operator.
            int zahl1 = Int32.Parse(Console.ReadLine());

            Console.Write("Geben Sie den zweiten Operanden ein: ");
            int zahl2 = Int32.Parse(Console.ReadLine());

            Console.Write("Geben Sie den Operator ein (+,-,*,/): ");
            string eingabe = Console.ReadLine();

            string ergebnis;

            switch (eingabe)
            {
                case "+":
                    ergebnis = "Ergebnis: " + (zahl1 + zahl2);
                    break;
                case "-":
                    ergebnis = "Ergebnis: " + (zahl1 - zahl2);
                    break;
                case "*":
                    ergebnis = "Ergebnis: " + (zahl1 * zahl2);
                    break;
                // Both ":" and "/" do integer division, which truncates toward zero (7 and 2 give
                // 3); a second operand of 0 throws DivideByZeroException.
                case ":":
                case "/":
                    ergebnis = "Ergebnis: " + (zahl1 / zahl2);
                    break;
                // Any other input, including an empty line, lands here.
                default:
                    ergebnis = "Fehler: ungültiger Operator!";
                    break;
            }

            Console.WriteLine(ergebnis);
        }
    }
}
