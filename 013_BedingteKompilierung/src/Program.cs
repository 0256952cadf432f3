/*
 * Prints a start message and then the current local time to the console.
 */
using System;

namespace BedingteKompilierung {
    class Program {

        static void Main(string[] args) {

            System.Console.WriteLine("Das Programm wurde gestartet.");

            DateTime date = DateTime.Now;
            // Formats the time with the current culture's short time pattern.
            System.Console.WriteLine("Aktuelle Uhrzeit: " + date.ToShortTimeString());

        }
    }
}
