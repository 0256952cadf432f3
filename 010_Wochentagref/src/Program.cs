/*
 * Prints today's weekday name, which a helper writes into the caller's variable through a ref
 * parameter.
 */
using System;

namespace Wochentag_ref
{
    class Program
    {
        static void Main(string[] args)
        {
            string wt = "";
            Wochentag(ref wt);
            Console.WriteLine("Heute ist {0}", wt);

        }
        static void Wochentag(ref string wochentag)
        {
            // "dddd" gives the full day name, formatted in the thread's current culture.
            wochentag = DateTime.Now.ToString("dddd");
        }
    }
}
