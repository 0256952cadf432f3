/*
 * Reads one console line of the form "number operator number" and prints the integer result or a
 * German error message.
 */
using System;

namespace Rechner3
{
    class Program
    {
        static void Main(string[] args)
        {
            String eingabe;
            char[] trennzeichen = { ' ' };
            String[] teile;
            int a;
            int b;
            String operatorZeichen;
            String ergebnis;

            Console.Write("Geben Sie eine Aufgabe ein: ");

            eingabe = Console.ReadLine();
            // A null read, such as at end of input, becomes an empty string and so zero parts;
            // RemoveEmptyEntries lets "3  +  4" still split into three parts.
            teile = (eingabe ?? String.Empty).Split(trennzeichen, StringSplitOptions.RemoveEmptyEntries);

            // Because of short-circuiting, teile[2] is only read after the length check confirms
            // three parts.
            if (teile.Length != 3 || !int.TryParse(teile[0], out a) || !int.TryParse(teile[2], out b))
            {
                Console.WriteLine("Ungültige Eingabe.");
            }
            else
            {
                operatorZeichen = teile[1];

                
                switch(operatorZeichen){
                     case "+":
                        // Integer arithmetic here is unchecked, so an overflowing sum wraps
                        // around.
                        ergebnis = "Ergebnis: " + (a + b);
                        break;
                
                    case "-":
                        ergebnis = "Ergebnis: " + (a - b);
                        break;

                     case "*":
                        ergebnis = "Ergebnis: " + (a * b);
                        break;

                     // Both ":" and "/" divide, and integer division truncates toward zero, so 7 /
                     // 2 gives 3 and -7 / 2 gives -3.
                     case ":":
                     case "/":
                        if (b == 0)
                            ergebnis = "Fehler: Division durch Null!";
                        else
                            ergebnis = "Ergebnis: " + (a / b);
                        break;

                    default:
                        ergebnis = "Fehler: ungültiger Operator!"; 
                        break;
                }

                Console.WriteLine(ergebnis);
            }


        }
    }
}
