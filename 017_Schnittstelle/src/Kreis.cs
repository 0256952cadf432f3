/*
 * A circle with public centre coordinates and radius. It implements ICreated by recording the
 * local time at construction and returning it from Created, and ToString prints all three values.
 */
using System;

namespace Schnittstelle
{
    public class Kreis : ICreated
    {
        /// <summary>
        /// Set once when the object is constructed, so Created reports the time of construction
        /// rather than the time it is read.
        /// </summary>
        private readonly DateTime created = DateTime.Now;

        public double XWert;
        public double YWert;
        public double Radius;

        public Kreis(double x, double y, double r)
        {
            XWert = x;
            YWert = y;
            Radius = r;
        }

        public DateTime Created
        {
            get { return created; }
        }

        public override string ToString()
        {
            return String.Format("Kreis: Mittelpunkt ({0}, {1}), Radius {2}", XWert, YWert, Radius);
        }
    }
}
