/*
 * Repeatedly reads a diameter and prints the circle's area until 0 is entered.
 */
using System;

namespace Kreisfläche_break 
{
    class Program
    {
        static void Main(string[] args)
        {
            //erkläre, was dieses Programm tut:    
            Console.WriteLine("Geben Sie einen Durchmesser ein, um die Kreisfläche zu berechnen.");
            Console.WriteLine("Die Eingabe von 0 beendet das Programm.");
            float durchmesser;
            double flaeche;    
            bool bMitNutzer; 
    
            do
            {
                Console.Write("Durchmesser (cm): ");
                // Non-numeric input makes float.Parse throw, ending the program.
                durchmesser = float.Parse(Console.ReadLine());
                bMitNutzer = (durchmesser != 0);

                // Zero leaves Main here, before any area is computed.
                if (!bMitNutzer) { return; } //zeige, dass das auch im Main geht.

                // Area is d²·π/4; diameter 2 gives about 3.14159 cm².
                flaeche = durchmesser * durchmesser * Math.PI / 4;
                Console.WriteLine("Die Fläche des Kreises beträgt {0} cm²",flaeche);

                bMitNutzer = (durchmesser != 0);

            } while (bMitNutzer);

        }
    }    
}
