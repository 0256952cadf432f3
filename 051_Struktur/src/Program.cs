/*
 * Creates a PunktS from two floats and prints it to the console.
 */
using System;

namespace Struktur
{
    class Program
    {
        static void Main(string[] args)
        {
            PunktS p1 = new PunktS(3f, 4f);
            System.Console.WriteLine(p1);
        }
    }
}
