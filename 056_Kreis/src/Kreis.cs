/*
 * Plain value types: a circle holding a radius and a centre point.
 */
namespace Kreis
{
    public struct Kreis
    {
        public double radius;
        public Punkt mittelpunkt;
    }

    public struct Punkt
    {
        public double xWert;
        public double yWert;
    }
}
