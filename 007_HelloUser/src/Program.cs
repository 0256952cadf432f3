/*
 * Entry point that ignores its arguments and writes one blank line to the console.
 */
using System;

namespace HelloUser
{
    class Program
    {
        static void Main(string[] args)
        {
            Console.WriteLine();
        }
    }
}
