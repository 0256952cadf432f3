/*
 * Creates a person and a teacher and writes their text, name, age and subject to the console.
 */
using System;

namespace Klassen
{
    class Program
    {
        static void Main(string[] args)
        {
            Person person1 = new Person("Meier", 34);           
            Console.WriteLine(person1.ToString());
            Lehrer l1 = new Lehrer("Müller", 30, "Mathe");
            Console.WriteLine(l1.Name);
            Console.WriteLine(l1.Alter);
            Console.WriteLine(l1.Fach);

            // Waits for a key press so the console output stays visible.
            Console.ReadKey();
        }
    }
}
