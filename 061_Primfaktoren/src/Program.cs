/*
 * Reads an integer from the console, collects its prime factors by repeatedly dividing out the
 * smallest divisor, and prints them in nondecreasing order.
 */
using System;
using System.Collections;
using System.Diagnostics;

namespace Primfaktoren
{
	class Program
	{
		static void Main(string[] args)
		{
			int zahl;
			ArrayList teiler = new ArrayList();
			Console.Write("Geben Sie eine Zahl ein, die in ihre Teiler zerlegt werden soll: ");
			zahl = int.Parse(Console.ReadLine());
			SucheTeiler(zahl, ref teiler);
			Console.Write("Die Teiler von {0} lauten:", zahl);
			foreach (int i in teiler)
				Console.Write(" {0}", i);
			Console.WriteLine();
		}

		private static void SucheTeiler(int zahl, ref ArrayList teiler)
		{
			Debug.Indent();
			for (int i = 2; i <= zahl; i++)
			{
				// The first divisor found is prime: 12 adds 2, recurses on 6 adding 2, then 3, and
				// 1 ends it.
				if (zahl % i == 0)
				{
					Debug.WriteLine("Teiler gefunden: " + i);
					teiler.Add(i);
					SucheTeiler(zahl / i, ref teiler);
					break;
				}
			}
			Debug.Unindent();
		}
	}
}
