/*
 * Builds an untyped ArrayList of three circles whose radius decides their order, then prints their
 * radii in insertion order (1, 3, 2).
 */
using System;
using System.Collections;

namespace KreiseSortieren
{
    public struct Kreis : IComparable
    {
        public double XWert;
        public double YWert;
        public double Radius;
        public Kreis(double x, double y, double r)
        {
            XWert = x;
            YWert = y;
            Radius = r;
        }
        /// <summary>
        /// The argument is unboxed to Kreis, so another type throws InvalidCastException and null
        /// throws NullReferenceException; radius 1 against 3 gives a negative result.
        /// </summary>
        public int CompareTo(Object obj)
        {
            // Only the radius decides the order.
            return Radius.CompareTo(((Kreis)obj).Radius);
        }
    }

    internal static class Module1
    {
        [STAThread]
        public static void Main()
        {
            // Start Aufgabenteil D
            ArrayList meineKreisListe = new ArrayList();
            meineKreisListe.Add(new Kreis(0, 0, 1));
            meineKreisListe.Add(new Kreis(0, 0, 3));
            meineKreisListe.Add(new Kreis(0, 0, 2));
            Console.WriteLine("Vor der Sortierng:");
            // Each boxed element is unboxed to Kreis here.
            foreach (Kreis x in meineKreisListe)
            {
                Console.WriteLine("    Radius = {0}", x.Radius);
            }
        }
    }
}
