using System.Collections;

namespace Primfaktoren
{
    class Program
    {
        static void Main(string[] args)
        {
            int inputNum;
            var factorsArrayList = new ArrayList();
            // Get number
            System.Console.Write("Geben Sie eine Zahl ein, die in ihre Teiler zerlegt werden soll: ");
            // int.Parse throws on non-numeric or out-of-range input.
            inputNum = int.Parse(System.Console.ReadLine());

            // Search for factors
            SucheTeiler(inputNum, ref factorsArrayList);

            // Do the actual printing
            System.Console.Write("Die Teiler von {0} lauten:", inputNum);
            // An empty list prints only the heading.
            foreach (int factor in factorsArrayList)
            {
                System.Console.Write(" {0}", factor);
            }
            System.Console.WriteLine();
        }

        /// <summary>
        /// The smallest divisor found is prime; the quotient is searched further, so 12 gives
        /// 2 2 3 and a prime gives itself. Values below 2 add nothing.
        /// </summary>
        static void SucheTeiler(int zahl, ref ArrayList teiler)
        {
            // Find factors and store them
            for (int i = 2; i <= zahl; i++)
            {
                if (zahl % i == 0)
                {
                    // Store Factor
                    teiler.Add(i);

                    // Search the quotient for further factors
                    SucheTeiler(zahl / i, ref teiler);
                    break;
                }
            }
        }
    }
}
