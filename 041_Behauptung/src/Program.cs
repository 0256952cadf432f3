/*
 * Prints random numbers until one is 0 or 1, asserting each is below 10.
 */
using System;
using System.Diagnostics;

namespace Behauptung
{
    class Program
    {
        static void Main(string[] args)
        {
            int i;
            Random r = new Random();
            do
            {
                // Draws 0 to 11, so 10 and 11 trip the assertion.
                i = r.Next(0, 12);
                Trace.Assert(i < 10 , "i darf nicht größer als 10 werden!");
                Console.WriteLine(i);
            } while (i > 1);
        }
    }
}
