/*
 * Reads two integers from the console and prints the larger one.
 */
using System;

namespace Methoden
{
    class Program
    {
        static void Main(string[] args)
        {
            int z1 = LeseZahl("Bitte geben Sie die erste Zahl ein: ");
            int z2 = LeseZahl("Bitte geben Sie die zweite Zahl ein: ");

            // On a tie the condition is false and z2 is printed, which has the same value as z1.
            Console.WriteLine("Die größere Zahl ist: {0}", z1 > z2 ? z1 : z2);
        }

        static int LeseZahl(String s)
        {
            Console.Write(s);

            string sZ1 = Console.ReadLine();
            int i;
            try 
            {
                i = Int32.Parse(sZ1);
            }
            catch (FormatException)
            {
                // Non-numeric text such as "abc" is counted as 0.
                i = 0;
            }

            return i;
        }
    }
}
