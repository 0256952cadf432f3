/*
 * Prints one element of a fixed array of squares.
 */
using System;

namespace Index
{
    class Program
    {
        static void Main(string[] args)
        {
            int[] arrayD = new int[10]{ 1, 4, 9, 16, 25, 36, 49, 64, 81, 100 };
            // Index 5 is zero-based, so this prints 36.
            Console.WriteLine(arrayD[5]);

        }
    }
}
