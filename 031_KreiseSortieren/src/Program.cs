/*
 * Fills an untyped list with three Kreis objects, prints their radii, sorts the list in place and
 * prints the radii again so the two orders can be compared.
 */
using System;
using System.Collections;

namespace KreiseSortieren
{

    class Program
    {
        static void Main(string[] args)
        {
            ArrayList kreise = new ArrayList();
            kreise.Add(new Kreis(0, 0, 1));
            kreise.Add(new Kreis(0, 0, 3));
            kreise.Add(new Kreis(0, 0, 2));

            // Radien der Kreise in der alten Reihenfolge
            Console.WriteLine("Vor der Sortierung:");
            foreach (Kreis k in kreise)
            {
                Console.WriteLine("   Radius = {0}", k.Radius);
            }

            // With no comparer given, ArrayList.Sort uses each element's IComparable
            // implementation, so Kreis itself decides the resulting order.
            kreise.Sort();

            // Radien der Kreise in der neuen Reihenfolge
            Console.WriteLine("Nach der Sortierung:");
            foreach (Kreis k in kreise)
            {
                Console.WriteLine("   Radius = {0}", k.Radius);
            }
        }
    }
}
