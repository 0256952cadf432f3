/*
 * Reads two integers from the console and prints their sum.
 */
using System;

namespace ConsoleApplication1
{
    class Program
    {
        static void Main(string[] args)
        {
            Console.WriteLine("Geben Sie den ersten Operanden ein ");
            string inputA = Console.ReadLine();
            // Int32.Parse throws on empty, non-numeric or out-of-range input, ending the program.
            Int32 A = Int32.Parse(inputA);

            Console.WriteLine("Geben Sie den zweiten Operanden ein ");
            Int32 B = Int32.Parse(Console.ReadLine());

            // The parentheses force integer addition first; without them, 2 and 3 would be
            // concatenated as "23".
            Console.WriteLine("Die Summe ist: " + (A + B));
        }
    }
}
