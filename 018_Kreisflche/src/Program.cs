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
                // Wert einlesen: an empty or non-numeric line is asked for again, and the end of the
                // input counts as 0.
                Console.Write("Durchmesser (cm): ");
                string eingabe;
                while (!float.TryParse(eingabe = Console.ReadLine(), out durchmesser) && eingabe != null)
                    Console.Write("Ungültige Eingabe. Durchmesser (cm): ");

                // Die Fläche berechnen
                double flaeche = durchmesser * durchmesser * Math.PI / 4;

                // Ausgabe
                Console.WriteLine("Die Fläche des Kreises beträgt {0} cm²", flaeche);
            }
            while (durchmesser != 0);
        }
    }
}
