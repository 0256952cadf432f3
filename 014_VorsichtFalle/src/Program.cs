/*
 * Shows that an array passed to a method is changed in place: Quadrat fills the caller's ten zeros
 * with squares and returns them as text.
 */
using System;

namespace VorsichtFalle
{
    class Program
    {
        static void Main(string[] args)
        {
            int[] zahlen = new int[10];
            Console.WriteLine("Rückgabe der Methode: {0}", Quadrat(zahlen));

            Console.WriteLine("\nInhalt des lokalem Arrays:");
            // Prints 1 4 9 … 100, not zeros, because Quadrat wrote into this same array.
            foreach (int zahl in zahlen)
            {
                Console.Write("{0} ", zahl);
            }
            Console.WriteLine();
        }
        static string Quadrat(int[] zahlen)
        {
            string buffer = "";
            for (int i = 0; i < zahlen.Length; i++)
            {
                zahlen[i] = (i + 1) * (i + 1);
                buffer += zahlen[i] + " ";
            }
            return buffer;
        }
    }
}
