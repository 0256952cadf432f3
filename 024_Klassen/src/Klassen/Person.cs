/*
 * Keeps a name and an age in which -1 marks an unknown age. The name-only constructor starts with
 * that unknown age. The Alter setter accepts a value only while the age is still unknown.
 * Geburtstag counts up only a known age, and ToString builds the age sentence only when the age is
 * known.
 */
using System;
using System.Linq;
using System.Text;

namespace Klassen
{
    class Person
    {
        public const int alterUndefiniert = -1;
        private string name;
        private int alter;

        public Person(string name) 
        {
            if (name == null) throw new System.ArgumentNullException();
            this.name = name;
            alter = alterUndefiniert;
        }

        public Person(string name, int alter)
        {
            this.name = name;
            this.alter = alter;
        }
        public bool Geburtstag()
        {
            // A known age such as 34 becomes 35 and the method returns true, while an unknown age
            // stays -1 and it returns false.
            if (alter != alterUndefiniert)
            {
                alter++;
                return true;
            }
            else return false;
        }
        public string Name
        {
            get { return name; }
            set { name = value; }
        }
        public int Alter
        {
            get { return alter; }
            set
            {
                // The age can be set once after starting unknown; an age of 34 makes the setter
                // throw.
                if (alter == alterUndefiniert)
                    alter = value;
                else throw new InvalidOperationException("Das Alter ist bereits definiert.");
            }
        }
        public override string ToString()
        {
            StringBuilder sb = new StringBuilder();
            sb.Append("base.ToString: ");
            sb.Append(base.ToString());
            sb.Append(Environment.NewLine);
            sb.Append("Die Person heisst: " + name + ". ");
            // The age sentence is left out while the age is unknown.
            if (alter != alterUndefiniert)
            {
                sb.Append("Sie ist ");
                sb.Append(alter.ToString());
                sb.Append(" Jahre alt.");
                sb.Append(Environment.NewLine);
            }
            return sb.ToString();

        }
    }
}
