/*
 * Reads a dividend and a divisor from the console, parses both as integers and prints their
 * integer quotient.
 */
using System;

namespace Ausnahmen
{
    class Program
    {
        static void Main(string[] args)
        {
            Console.WriteLine("Geben Sie den Dividenden ein:");
            var dividendInput = Console.ReadLine();
            int divident;
            try
            {
                divident = int.Parse(dividendInput);
            }
            catch (Exception)
            {
                
                // Rethrows the parse exception with its original stack trace.
                throw;
            }
            
            Console.WriteLine("Geben Sie den Divisor ein:");
            string divisorInput = Console.ReadLine();
            var divisor = int.Parse(divisorInput);
            // Integer division truncates, so 7 and 2 print 3, and a divisor of 0 throws
            // DivideByZeroException.
            Console.WriteLine("Der Quotient ist: " + divident / divisor);
        }
    }
}
