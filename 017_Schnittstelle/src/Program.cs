/*
 * Creates a Kreis and a Pencil, printing each object and its Created value, with a key-press pause
 * between the two.
 */
using System;

namespace Schnittstelle
{
    class Program
    {
        static void Main(string[] args)
        {
            Kreis a = new Kreis(1, 2, 3);
            Console.WriteLine(a);
            Console.WriteLine("Objekt erstellt am: " + a.Created);
            Console.Write("Drücken Sie eine beliebige Taste...");
            // Blocks until a key is pressed, so the Pencil is constructed only afterwards.
            Console.ReadKey();
            Console.WriteLine();

            Pencil b = new Pencil();
            Console.WriteLine(b);
            Console.WriteLine("Objekt erstellt am: " + b.Created);
        }
    }
}
