using System;

namespace Maximum {
    class Program {
        static void Main(string[] args) {
            // Wir fragen die Zahlen ab
            Console.Write("Bitte geben Sie die 1. Zahl ein: ");
            // Parsing follows the current culture, so German settings expect a decimal comma;
            // unparsable input throws and ends the program.
            float zahl1 = float.Parse(Console.ReadLine());

            Console.Write("Bitte geben Sie die 2. Zahl ein: ");
            float zahl2 = float.Parse(Console.ReadLine());

            // Wir ermitteln das Maximum
            float zahl3;

            // Ties and any NaN comparison fall to the else branch, so zahl2 is printed.
            if (zahl1 > zahl2)
                zahl3 = zahl1;
            else
                zahl3 = zahl2;

            // Wir geben das Maximum aus
            Console.WriteLine("Maximum: {0}", zahl3);
        }
    }
}
