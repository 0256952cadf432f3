/*
 * Prints a StringBuilder's maximum capacity, capacity, length and content after construction,
 * append and insert.
 */
using System;
using System.Text;

namespace StringBuilderInfo
{
    class Program
    {
        static void Main(string[] args)
        {
            // Starts with capacity 100; growth is capped at 1000 characters.
            StringBuilder sb = new StringBuilder(100, 1000);
            ZeigeStatus(sb);

            sb = new StringBuilder();
            ZeigeStatus(sb);

            sb.Append("Hallo Welt!");
            ZeigeStatus(sb);

            // Index 6 follows "Hallo ", giving "Hallo du schöne Welt!" (length 21), which exceeds
            // the default capacity of 16, so capacity grows.
            sb.Insert(6, "du schöne ");
            ZeigeStatus(sb);
        }

        static void ZeigeStatus(StringBuilder sb)
        {
            Console.WriteLine("\nKapazität (max): {0}", sb.MaxCapacity);
            Console.WriteLine("Kapazität      : {0}", sb.Capacity);
            Console.WriteLine("Länge          : {0}", sb.Length);
            Console.WriteLine("Inhalt         : {0}\n", sb);
        }
    }
}
