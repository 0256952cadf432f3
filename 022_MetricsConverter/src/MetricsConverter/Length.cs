/*
 * Converts heights between feet-and-inches and whole centimetres via a total inch count, rounding
 * to the nearest unit.
 */
using System;

namespace MetricsConverter
{
    public static class Length
    {
        public static void  FeetInchToCm(int feet, int inch, out int cm)
        {
            int inches = 12 * feet + inch;

            // Rounds to the nearest centimetre: 5 ft 10 in is 70 in, 177.8, so 178 cm.
            cm = (int) Math.Round(2.54 * inches);
        }

        public static void CmToFeetInch(out int feet, out int inch, int cm)
        {
            double inches = cm / 2.54;
            // Rounding happens before the split: 178 cm is 70.08 in, which rounds to 70, giving 5
            // ft 10 in.
            int totalInches = (int) Math.Round(inches);
            feet = totalInches / 12;
            inch = totalInches % 12;
        }
    }
}
