/*
 * Prints weekday names from a fixed array in two passes: first those not ending in "tag", then
 * those starting with "s".
 */
using System;

namespace GroßKlein
{
    class Program
    {
        static void Main(string[] args)
        {
            //Spezielle Methoden 
            //EndsWith 
            //StartsWith
            
            string[] unserArray = {"Montag", "Dienstag", "Mittwoch", "Donnerstag","Freitag", "Samstag", "Sonntag"};

            foreach (var variable in unserArray)
            {
                // This check is case-sensitive, so only "Mittwoch" fails it and gets printed.
                bool tagEndung = variable.EndsWith("tag");
                if (tagEndung == false)
                {
                    Console.WriteLine(variable);
                }
                
            }
               //Alle Wörter die bei s anfangen 
               foreach (var variable in unserArray)
               {
                   // Ignoring case lets the lowercase "s" match "Samstag" and "Sonntag"; without
                   // it, nothing would print.
                   bool startLetter = variable.StartsWith("s", StringComparison.CurrentCultureIgnoreCase);
                   if (startLetter == true)
                   {
                       Console.WriteLine(variable);
                   }
                
               }


            
            
        }
    }
}
