/*
 * Reads whole numbers from the console into an ArrayList until an empty line or end of input,
 * showing contents, capacity and count after each entry, then trims capacity to count.
 */
using System;
using System.Collections;

namespace Extrahieren
{
    class Program
    {
        static void Main(string[] args)
        {
            // A starting capacity of one makes growth visible early: adding past capacity doubles
            // it, so capacity goes 1, 2, 4 as count reaches 1, 2, 3.
            ArrayList zahlen = new ArrayList(1);
            Console.WriteLine("Kapazität des Arrays: {0} Elemente", zahlen.Capacity);
            Console.WriteLine("Anzahl der Elemente : {0}", zahlen.Count);
            Console.WriteLine();
            while (true)
            {
                Console.Write("Geben Sie eine Zahl ein (beenden mit Eingabe): ");
                string Eingabewert = Console.ReadLine();
                // ReadLine returns null once input ends, which also stops the loop.
                if (Eingabewert == null || Eingabewert.Equals(""))
                {
                    break;
                }
                try
                {
                    // Input that is not an integer or is outside the Int32 range adds nothing, but
                    // the listing below still prints.
                    zahlen.Add(int.Parse(Eingabewert));
                }
                catch (Exception ex) when (ex is FormatException || ex is OverflowException)
                {
                    Console.WriteLine("Ungültige Eingabe wird ignoriert!\n");
                }
                Console.Write("Inhalt des Arrays   : ");
                // Each stored object is cast back to Int32, which holds because only parsed ints
                // are added.
                foreach (Int32 i in zahlen)
                {
                    Console.Write(i + " ");
                }
                Console.WriteLine();
                Console.WriteLine("Kapazität des Arrays: {0} Elemente", zahlen.Capacity);
                Console.WriteLine("Anzahl der Elemente : {0}", zahlen.Count);
                Console.WriteLine();
            }
            zahlen.TrimToSize();
            Console.WriteLine("TrimToSize durchgeführt. Neue Kapazität des Arrays: {0} Elemente\n", zahlen.Capacity);
        }
    }
}
