/*
 * Reads height in cm and weight in kg, prints weight divided by height in metres squared, and for
 * some ranges a rating line.
 */
using System;

namespace BodyMassIndex
{
    class Program
    {
        static void Main(string[] args)
        {
            // Eingabe BMI-Rechner
            Console.Write("Bitte geben Sie Ihre Größe (in cm) ein: ");
            // Dividing by 100 gives metres: 180 becomes 1.8, so 81 kg gives 81 / 3.24, about 25.
            float koerperGroesse = float.Parse(Console.ReadLine()) / 100;
            Console.Write("Bitte geben Sie Ihr Gewicht (in kg) ein: ");
            float koerperGewicht = float.Parse(Console.ReadLine());

            // Verarbeitung
            float bmi = koerperGewicht / (koerperGroesse * koerperGroesse);

            // Ausgabe
            Console.WriteLine("Ihr BMI beträgt: {0}", bmi);
            // A BMI of 25 or more gets no rating line.
            if (bmi > 20)
            {
                // Only values strictly between 20 and 25 count as ideal; exactly 20 gets the else
                // message.
                if (bmi < 25)
                    Console.WriteLine("Ihr BMI liegt im idealen Bereich!");
            }
            else
                Console.WriteLine("Sie können ruhig noch etwas zunehmen.");
        }
    }
}
