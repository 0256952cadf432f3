/*
 * Circle value with centre coordinates and radius, ordered by radius alone so that collections of
 * circles can be sorted.
 */
using System;

namespace KreiseSortieren
{
    public struct Kreis : IComparable
    {
        public double XWert;
        public double YWert;
        public double Radius;
        public Kreis(double x, double y, double r)
        {
            this.XWert = x;
            this.YWert = y;
            this.Radius = r;
        }
        public int CompareTo(Object obj)
        {
            Kreis anderer = (Kreis)obj;
            // Equal radii compare as zero, whatever the centres are.
            return this.Radius.CompareTo(anderer.Radius);
        }
    }
}
