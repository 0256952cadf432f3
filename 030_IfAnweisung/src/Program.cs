/*
 * Reads the operating system's service pack name and prints it only when it is non-empty.
 */
using System;

namespace IfAnweisung
{
    class Program
    {
        static void Main(string[] args)
        {
            string sp = Environment.OSVersion.ServicePack;
            if (sp != "")
            {
                Console.WriteLine("Installiertes Service Pack: {0}", sp);
            }
        }
    }
}
