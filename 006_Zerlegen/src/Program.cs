/*
 * Splits a fixed expression on spaces and prints each piece, numbered from 1, between dashes that
 * show its exact bounds.
 */
using System;

namespace Zerlegen
{
    class Program
    {
        static void Main(string[] args)
        {
            string s = " 99 * 4";

            // RemoveEmptyEntries drops the empty piece before the leading space, so " 99 * 4"
            // yields three parts: 99, *, 4.
            string[] Teilstring = s.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);

            // =======  Anzeige der Teilstrings in der Konsole:
            for (int i = 0; i < Teilstring.Length; i++)
                Console.WriteLine("{0}. Teilstring: -{1}-", i + 1, Teilstring[i]);
        }
    }
}
