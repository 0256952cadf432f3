/*
 * Adds fixed values returned by two helper methods to a static field that starts at 1.
 */
namespace Überwachungsfenster
{
    class Program
    {
        private static int feld=1;

        static void Main(string[] args)
        {
            feld += XWert();
            // Traced: 1 + 5 gives 6, then 6 + 10 gives 16.
            feld += YWert();
        }

        private static int XWert()
        {
            int a = 5;
            return a;
        }

        private static int YWert()
        {
            int a = 10;
            return a;
        }
    }
}
