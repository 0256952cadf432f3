/*
 * Reads two integers from the console, prompting in German, and prints their sum.
 */
using System;

namespace ConsoleApplication1
{
    class Program
    {
        static void Main(string[] args)
        {
            Console.WriteLine("Geben Sie den ersten Operanden ein ");
            String wert1 = Console.ReadLine();
            // Non-numeric or out-of-range input throws an exception.
            int x = int.Parse(wert1);
            Console.WriteLine("Geben Sie den zweiten Operanden ein ");
            int y = int.Parse(Console.ReadLine());
            // The parentheses make the addition happen first; without them, 2 and 3 would print
            // "23".
            Console.WriteLine("Die Summe ist: " + (x + y));
        }
    }
}
