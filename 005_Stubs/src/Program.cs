/*
 * Reads a whole number from the console and prints the sum of its decimal digits.
 */
using System;

namespace Stubs
{
    class Program
    {
        static void Main(string[] args)
        {
            long x = LeseLongwert("Geben Sie bitte eine Ganzzahl ein: ");
            int qsumme = Quersumme(x);
            Console.WriteLine("Die Quersumme lautet: {0}", qsumme);
        }

        static int Quersumme(long eingabe)
        {
            // Adds the decimal digits one by one: 2049 gives 15.
            int summe = 0;
            // Zero skips the loop and gives 0; for negative input the remainder is negative, so
            // Math.Abs makes -2049 give 15.
            for (; eingabe != 0; eingabe /= 10)
                summe += (int)Math.Abs(eingabe % 10);
            return summe;
        }
        
        static long LeseLongwert(string p)
        {
            Console.Write(p);
            // long.Parse throws on text that isn't a number or is outside the long range.
            return long.Parse(Console.ReadLine());
        }
    }
}
