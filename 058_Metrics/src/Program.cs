/*
 * Prints sample temperature conversions between Celsius, Kelvin and Fahrenheit in each direction
 * through MetricsConverter.Temperature, then the lowest value it exposes for each scale. It then
 * converts 6 feet 3 inch to whole centimetres and back through MetricsConverter.Length, and shows
 * Math.Round on three values near 3.5.
 */
using System;

namespace Metrics
{
    class Program
    {
        static void Main(string[] args)
        {
            {
                // One variable holds each conversion in turn, and every result is printed before
                // the next call overwrites it.
                double result;

                // celsius sample
				double celsius = 24.5;  
                Console.WriteLine("in (Celsius): {0}", celsius);
                

                result = MetricsConverter.Temperature.CelsiusToFahrenheit(celsius);
                Console.WriteLine("out (Fahrenheit): {0}", result);
				result = MetricsConverter.Temperature.CelsiusToKelvin(celsius);
                Console.WriteLine("out (Kelvin): {0}", result);
                Console.WriteLine();

                // kelvin sample
                double kelvin = 301.4;
                Console.WriteLine("in (Kelvin): {0}", kelvin);
                result = MetricsConverter.Temperature.KelvinToFahrenheit(kelvin);
                Console.WriteLine("out (Fahrenheit): {0}", result);
				result = MetricsConverter.Temperature.KelvinToCelsius(kelvin);
                Console.WriteLine("out (Celsius): {0}", result);
                Console.WriteLine();

				// fahrenheit sample
                double fahrenheit = 82.9;
                Console.WriteLine("in (Fahrenheit): {0}", fahrenheit);
                result = MetricsConverter.Temperature.FahrenheitToCelsius(fahrenheit);
                Console.WriteLine("out (Celsius): {0}", result);
				result = MetricsConverter.Temperature.FahrenheitToKelvin(fahrenheit);
                Console.WriteLine("out (Kelvin): {0}", result);
                
				// Werte auslesen:
				Console.WriteLine("Der kleinstmögliche Kelvin-Wert ist: {0}", MetricsConverter.Temperature.MinValueKelvin);
				Console.WriteLine("Der kleinstmögliche Fahrenheit-Wert ist: {0}",MetricsConverter.Temperature.MinValueFahrenheit);
				Console.WriteLine("Der kleinstmögliche Celsuis-Wert ist: {0}",MetricsConverter.Temperature.MinValueCelsius);
            }
			
			// feet/inch umwandeln
			int feet = 6;
			int inch = 3;
			// No initial value is needed because FeetInchToCm assigns cm through its out
			// parameter.
			int cm;
			MetricsConverter.Length.FeetInchToCm(feet, inch, out cm);
			Console.WriteLine("cm: {0}", cm);

			// cm umrechnen
			MetricsConverter.Length.CmToFeetInch(out feet, out inch, cm);
			// CmToFeetInch overwrote feet and inch, so this prints the values derived back from
			// the integer cm rather than the ones set above.
			Console.WriteLine("{0} feet, {1} inch", feet, inch);
			// Math.Round without a MidpointRounding argument rounds to the nearest integer, so
			// 3.49 gives 3 and 3.51 gives 4.
			Console.WriteLine("{0}", Math.Round(3.49));
			Console.WriteLine("{0}", Math.Round(3.51));
			// 3.50 is an exact midpoint, so the default goes to the even neighbour and prints 4,
			// while 2.5 would give 2.
			Console.WriteLine("{0}", Math.Round(3.50));
			
			// Waits for a key press so the console window stays open after the output.
			Console.ReadKey();
        }
    }
}
