/*
 * A value-type point with private float coordinates, set by the two-argument constructor and
 * printed by ToString.
 */
namespace Struktur
{
    public struct PunktS
    {
        float xWert;
        float yWert;

        public PunktS(float x, float y)
        {
            xWert = x;
            yWert = y;
        }

        public override string ToString()
        {
            return string.Format("PunktS: X = {0}, Y = {1}", xWert, yWert);
        }
    }
}
