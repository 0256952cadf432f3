/*
 * Reads a run count, then appends the same text that many times, first to a string and then to a
 * StringBuilder; nothing is timed or printed afterwards.
 */
using System;
using System.Text;

namespace StringPerformance
{
    class Program
    {
        static void Main(string[] args)
        {
            int q;
            string s = "";
            StringBuilder sb = new StringBuilder();

            Console.Write("Anzahl der Durchläufe? ");
            // Non-numeric input throws here; zero or negative skips both loops.
            q = int.Parse(Console.ReadLine());

            // string testen
            Console.WriteLine("Teste string-Objekt...");
            // Each pass allocates a new string copying all earlier text, so the work grows
            // quadratically.
            for (int i = 1; i <= q; i++)
                s += "Hallo Welt!";

            // StringBuilder testen
            Console.WriteLine("\nTeste StringBuilder-Objekt...");
            // Append grows one buffer instead of copying everything.
            for (int i = 1; i <= q; i++)
                sb.Append("Hallo Welt!");
        }
    }
}
