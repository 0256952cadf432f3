namespace Klassen
{
    class Lehrer: Person
    {
        /// <summary>
        /// Age 30 is set through the base constructor, so a later Alter assignment throws.
        /// </summary>
        public Lehrer(string name, int alter, string fach): base(name, alter)
        {
            Fach = fach;
        }
        public string Fach { get; private set; }//Das Attribut fach kann man nur innerhalb der Klasse ändern.
    }
}
