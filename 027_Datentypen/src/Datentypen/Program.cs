/*
 * Prints, for an int, a string and a double, the runtime type name, its base type and the display
 * name of the assembly defining that type, with a blank line between the groups.
 */
using System;

namespace Datentypen
{
    class Program
    {
        static void Main(string[] args)
        {


            int i = 1;

            Console.WriteLine("Informationen über die Variable i");
            Console.WriteLine(i.GetType().ToString());
            // For int the base type is System.ValueType, and the next call climbs one more step to
            // System.Object.
            Console.WriteLine(i.GetType().BaseType.ToString());
            Console.WriteLine(i.GetType().BaseType.BaseType.ToString());
            // Assembly.ToString yields the full display name, including version, culture and
            // public key token.
            Console.WriteLine(i.GetType().Assembly.ToString());

            Console.WriteLine();

            String s = "Datentypen";


            Console.WriteLine("Informationen über die Variable s");
            Console.WriteLine(s.GetType().ToString());
            // string is a reference type, so its base is System.Object directly.
            Console.WriteLine(s.GetType().BaseType.ToString());
            Console.WriteLine(s.GetType().Assembly.ToString());

            Console.WriteLine();
            double v = 3.4;

            Console.WriteLine("Informationen über die Variable v");
            Console.WriteLine(v.GetType().ToString());
            // double, like int, derives from System.ValueType.
            Console.WriteLine(v.GetType().BaseType.ToString());
            Console.WriteLine(v.GetType().Assembly.ToString());
        }
    }
}
