/*
 * Finds the largest of two required integers plus any further ones, printing 9 three times for the
 * values 1 to 9 passed as a filled array, a prepared array and an inline array.
 */
using System;

namespace Parameterauflistung
{
    class Program
    {
        static void Main(string[] args)
        {
            int zahl1 = 1;
            int zahl2 = 2;
            int[] zahlen = new int[7];
            zahlen[0] = 3;
            zahlen[1] = 4;
            zahlen[2] = 5;
            zahlen[3] = 6;
            zahlen[4] = 7;
            zahlen[5] = 8;
            zahlen[6] = 9;
            
            Console.WriteLine(GrößterWert(zahl1,zahl2,zahlen));

            
            int[] zahlenEinzeln = new int[] { 3, 4, 5, 6, 7, 8, 9 };
            Console.WriteLine(GrößterWert(1, 2, zahlenEinzeln));

           
            Console.WriteLine(GrößterWert(1, 2, new int[] { 3, 4, 5, 6, 7, 8, 9 }));

        }
        public static int GrößterWert(int zahl1, int zahl2, params int[] zahlen)
        {
            // Seeds the maximum from the two required arguments, so an empty params array returns
            // the larger of those two, e.g. (5, 3) gives 5.
            int erg = zahl1 > zahl2 ? zahl1 : zahl2;
           
            foreach (int z in zahlen)
            {
                if (z > erg)
                {
                    erg = z;
                }
            }
            return erg;
        }
    }
}
