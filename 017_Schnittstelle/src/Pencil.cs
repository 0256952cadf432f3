/*
 * A pencil that implements ICreated by storing the local time of its construction; ToString
 * returns a fixed description.
 */
using System;

namespace Schnittstelle
{
    public class Pencil : ICreated
    {
        private readonly DateTime created = DateTime.Now;

        public DateTime Created
        {
            get { return created; }
        }

        public override string ToString()
        {
            return "Pencil: ein Bleistift";
        }
    }
}
