/*
 * Fills an ArrayList with three circles, prints their radii, sorts the list and prints it again,
 * so radii 1, 3, 2 become 1, 2, 3.
 */
using System; using System.Collections;   

namespace KreiseSortieren
{
    class Program
    {
        static void Main(string[] args)
        {   ArrayList Kreisliste;
            Kreisliste= new ArrayList();
            Kreisliste.Add(new Kreis(0.0, 0.0, 1.0));
            Kreisliste.Add(new Kreis(0.0, 0.0, 3.0));
            Kreisliste.Add(new Kreis(0.0, 0.0, 2.0));
            Console.WriteLine("Vor der Sortierung:");
            foreach(Kreis k in Kreisliste)
            {   Console.WriteLine("   Radius = {0}", k.Radius);
            }
            // With no comparer given, Sort calls Kreis.CompareTo on the boxed elements.
            Kreisliste.Sort();
            Console.WriteLine("Nach der Sortierung:");
            foreach(Kreis k in Kreisliste)
            {   Console.WriteLine("   Radius = {0}", k.Radius);
            }
        }
    }
}
