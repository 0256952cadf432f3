/*
 * Writes one greeting through the debug trace at startup; defining DEBUG here keeps that call
 * compiled in even in a release build, since Debug methods are conditional on this symbol.
 */
#define DEBUG

using System.Reflection;
using System.Runtime.InteropServices;


[assembly: AssemblyTitleAttribute ("DebugenLight")]
[assembly: AssemblyDescriptionAttribute ("")]
[assembly: AssemblyConfigurationAttribute ("")]
[assembly: AssemblyCompanyAttribute ("")]
[assembly: AssemblyProductAttribute ("DebugenLight")]
[assembly: AssemblyCopyrightAttribute ("Copyright © 2016")]
[assembly: AssemblyTrademarkAttribute ("")]
[assembly: AssemblyCultureAttribute ("")]
[assembly: ComVisibleAttribute (false)]
[assembly: AssemblyVersionAttribute ("1.0.0.0")]

namespace DebuggenLight {
    internal class Program {
        
        private static void Main(string[] args) {
            // The text goes to the registered trace listeners, such as an attached debugger's
            // output window, not to the console.
            System.Diagnostics.Debug.WriteLine("Hallo Welt!");
        }
    }
}
