namespace Kreis
{
    class Program
    {
        static void Main(string[] args)
        {

            //structur name variablename
            Kreis Kreis1;
            // Kreis1 has no new, so every field must be assigned before Kreis1 is read.
            Kreis1.radius = 1d;
            Kreis1.mittelpunkt.xWert = 2.4d;
            Kreis1.mittelpunkt.yWert = 3.1;

        }
    }
}
