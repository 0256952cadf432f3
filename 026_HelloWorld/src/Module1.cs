using System;
using Microsoft.VisualBasic.CompilerServices;

namespace HelloWorld {
    /// <summary>
    /// StandardModule makes members callable without qualifying the module name.
    /// </summary>
    [StandardModule]
    internal sealed class Module1 {
        /// <summary>
        /// Main runs on a single-threaded apartment thread.
        /// </summary>
        [STAThread]
        public static void Main() {
            Console.WriteLine("Hello World");
        }
    }
}
