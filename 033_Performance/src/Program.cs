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
            // Spins until the next second begins, which a coarse clock cannot skip.
            start = DateTime.Now.Second;
            do { } while ((DateTime.Now).Second == start);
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
