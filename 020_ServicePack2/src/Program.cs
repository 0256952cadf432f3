/*
 * Reads the operating system's service pack string and prints it when non-empty, otherwise prints
 * a German prompt to check for an available service pack.
 */
using System;

namespace ServicePack2
{
  class Program
  {
    static void Main(string[] args)
    {
      string servicePackVersion = System.Environment.OSVersion.ServicePack;

      if( servicePackVersion != "" )
      {
        Console.WriteLine("Installiertes Service Pack: {0}", servicePackVersion);
      }
      else
      {
        // Uses Write rather than WriteLine, so this message ends without a newline.
        Console.Write("Bitte prüfen Sie, ob ein Service Pack verfügbar ist!");
      }
      
    }
  }
}
