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
            // Fixed result regardless of eingabe; the input is ignored, so every run prints 15.
            return 15;
        }
        
        static long LeseLongwert(string p)
        {
            // The prompt p is never shown and nothing is read; always returns 2049.
            return 2049;
        }
    }
}
