using System;

namespace Performance
{
    class Program
    {
        static void Main(string[] args)
        {
            int start;
            int z = 0;
            long summe = 0;
            // Spins until the millisecond reads exactly zero; a coarse clock can skip zero, so
            // this wait may run longer than a second.
            do { } while ((DateTime.Now).Millisecond != 0);
            start = DateTime.Now.Second;
            // Counts until the seconds value changes, giving roughly one second of work.
            while ((DateTime.Now.Second) == start)
            {
                z++;
                summe +=z;
            }
            Console.WriteLine(@"Die Summe der Zahlen von 1 bis {0} beträgt {1}", z, summe);
        }
    }
}
