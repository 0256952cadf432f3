/*
 * Asks for a search string, finds its first occurrence in a fixed text, and prints the text with a
 * caret under the start of the match, or a not-found message.
 */
using System;

namespace Suchen
{
    class Program
    {
        static void Main(string[] args)
        {
            string suche;
            const string output = "^";
            const string source = "Zeichenfolge";
            Console.Write("Wonach soll der Text '{0}' durchsucht werden? ", source);
            suche = Console.ReadLine();
            var suchergebnis = source.IndexOf(suche);

            if (suchergebnis >= 0)
            {
                Console.WriteLine(source);
                // Padding to index plus one puts the caret in the first column of the match:
                // "folge" is found at index 7, so seven spaces come before the caret.
                Console.WriteLine(output.PadLeft(suchergebnis + 1));
            }
            else
            {
                Console.WriteLine("'{0}' wurde nicht gefunden!", suche);
            }
        }
    }
}
