/*
 * Converts temperatures between Celsius, Fahrenheit and Kelvin, and throws
 * ArgumentOutOfRangeException for any input below absolute zero on its own scale. The
 * absolute-zero constants serve both as these lower bounds and as the offsets in the Kelvin
 * conversions, and the MinValue properties expose them.
 */
using System;

namespace MetricsConverter
{
    public static class Temperature
    {
        private const double absZeroFahrenheit = -459.67;
        private const double absZeroKelvin     = 0;
        private const double absZeroCelsius    = -273.15;

        public static double CelsiusToFahrenheit(double celsius)
        {
            if (celsius < absZeroCelsius) throw new ArgumentOutOfRangeException();

            return (celsius * 1.8) + 32;
        }

        public static double CelsiusToKelvin(double celsius)
        {
            if (celsius < absZeroCelsius) throw new ArgumentOutOfRangeException();

            // Adds 273.15, the magnitude of the Celsius absolute zero, so 25 °C gives 298.15 K.
            return celsius + Math.Abs(absZeroCelsius);
        }

        public static double FahrenheitToCelsius(double fahrenheit)
        {
            if (fahrenheit < absZeroFahrenheit) throw new ArgumentOutOfRangeException();

            return (fahrenheit - 32) / 1.8;
        }

        public static double FahrenheitToKelvin(double fahrenheit)
        {
            if (fahrenheit < absZeroFahrenheit) throw new ArgumentOutOfRangeException();

            // Shifts the zero point to absolute zero before scaling: 32 °F becomes 491.67, and
            // dividing by 1.8 gives about 273.15 K.
            return (fahrenheit + Math.Abs(absZeroFahrenheit)) / 1.8;
        }

        public static double KelvinToFahrenheit(double kelvin)
        {
            if (kelvin < 0) throw new ArgumentOutOfRangeException();

            // Inverse of FahrenheitToKelvin, so 0 K gives -459.67 °F.
            return (kelvin * 1.8) - Math.Abs(absZeroFahrenheit);
        }

        public static double KelvinToCelsius(double kelvin)
        {
            if (kelvin < 0) throw new ArgumentOutOfRangeException();

            return kelvin - Math.Abs(absZeroCelsius);
        }

        public static double MinValueKelvin
        {
            get { return absZeroKelvin; }
        }

        public static double MinValueFahrenheit
        {
            get { return absZeroFahrenheit; }
        }

        public static double MinValueCelsius
        {
            get { return absZeroCelsius; }
        }
    }
}
