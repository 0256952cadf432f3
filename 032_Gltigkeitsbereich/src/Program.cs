/*
 * Prints each command-line argument with its index, then the counter's final value.
 */
using System;

namespace Gültigkeitsbereich
{
    class Program
    {
        static int j = 100;

        static void Main(string[] args)
        {
            int i = 0;  // gültig innerhalb Methode
            // Declared before the loop, i stays readable afterwards; with two arguments it ends at
            // 2.
            for ( ; i<args.Length; ++i)
            {
                Console.WriteLine(i + ". Argument: " + args[i]);
            }

            Console.WriteLine("Inhalt von i: {0}", i);
        }

        static int NichtsNutz(int p)   // gültig innerhalb NichtsNutz
        {
            int a = p;                // gültig innerhalb NichtsNutz
            // Integer arithmetic, e.g. p = 7 gives 210 / 30 = 7.
            a = 30 * a / 30;
            return a;
        }

    }
}
