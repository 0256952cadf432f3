/*
 * Writes one fixed greeting line to the console, then exits.
 */
using System;

namespace HelloWorld {
    internal sealed class Module1 {
        [STAThread]
        public static void Main() {
            Console.WriteLine("Hello World");
        }
    }
}
