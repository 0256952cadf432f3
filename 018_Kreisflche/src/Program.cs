using System;

namespace Kreisfläche
{
    class Program
    {
        static void Main(string[] args)
        {
            // Benutzer auffordern
            Console.WriteLine("Geben Sie einen Durchmesser ein, um die Kreisfläche zu berechnen.");
            Console.WriteLine("Die Eingabe von 0 beendet das Programm.");
            float durchmesser;

            // do-while so the diameter 0 is still computed and printed (area 0) before the loop
            // condition ends the program.
            do
            {
                // Wert einlesen
                Console.Write("Durchmesser (cm): ");
                durchmesser = float.Parse(Console.ReadLine());

                // Die Fläche berechnen
                double flaeche = durchmesser * durchmesser * Math.PI / 4;

                // Ausgabe
                Console.WriteLine("Die Fläche des Kreises beträgt {0} cm²", flaeche);
            }
            while (durchmesser != 0);
        }
    }
}
