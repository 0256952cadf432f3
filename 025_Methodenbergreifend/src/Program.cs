/*
 * Prints the static version field twice, from Main and via VersionZeigen; because it is static,
 * both static methods read it without an instance.
 */
using System;


namespace Methodenübergreifend
{
    class Program
    {
        static string version = "0.9";

        private static void Main(string[] args)
        {
            Console.WriteLine(version);
            VersionZeigen();
        }

        private static void VersionZeigen()
        {
            Console.WriteLine(version);
        }
    }
}
