/*
 * Prints a square, showing that an int passed by value leaves the caller's variable unchanged.
 */
using System;

namespace Parameter
{
    class Program
    {
        static void Main(string[] args)
        {
            int zahl = 2;
            Console.WriteLine("{0} ist die Quadratzahl von {1}.", Quadrat(zahl), zahl);
        }

        static int Quadrat(int zahl)
        {
            // This changes only the local copy, so Main prints 4 and 2.
            zahl *= zahl;
            return zahl;
        }
    }
}
