/*
 * Prints today's weekday name, obtained by a helper that fills an out parameter.
 */
using System;

namespace Wochentag_out
{
    class Program
    {
        static void Main(string[] args)
        {
            string tag;

            //Übergebe die Referenz einer lokalen Variable
            Wochentag(out tag);

            Console.WriteLine("Heute ist {0}", tag);
        }
        static void Wochentag(out string wochentag)
        {
            // "dddd" yields the full day name in the current culture.
            wochentag = DateTime.Now.ToString("dddd");
        }
    }
}
