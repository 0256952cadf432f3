/*
 * Shows a struct whose properties keep only absolute values, since Main sets Punkt coordinates
 * through setters that drop the sign.
 */
using System;

namespace StrukturEigenschaften
{
    class Program
    {
        static void Main(string[] args)
        {
            Punkt p1 = new Punkt();

            p1.XWert = 3;
            // The setter stores -2 as 2.
            p1.YWert = -2;
        }
    }

    public struct Punkt
    {
        int xWert;
        int yWert;

        public int XWert
        {
            get
            {
                return xWert;
            }

            set
            {
                // Math.Abs throws OverflowException for int.MinValue.
                xWert = Math.Abs(value);
            }
        }

        public int YWert
        {
            get
            {
                return yWert;
            }

            set
            {
                yWert = Math.Abs(value);
            }
        }
    }
}
