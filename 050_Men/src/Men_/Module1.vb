' Shows a console menu once, reads one line and prints a message chosen by its first letter, then
' returns without repeating.
Namespace Menü
Module Module1

    Sub Main()

        Dim Eingabe As String
        Dim Meldung As String

        Meldung = "Bitte wählen Sie eine Funktion:" & vbNewLine & vbNewLine
        Meldung = Meldung & " (S)tart" & vbNewLine
        Meldung = Meldung & " (H)ilfe" & vbNewLine
        Meldung = Meldung & " (E)nde" & vbNewLine

        Console.WriteLine(Meldung)
        Eingabe = Console.ReadLine()

        ' Only the first character decides, so "start" and "s" both select S after upper-casing,
        ' and an empty line falls through to Case Else.
        Eingabe = Left(Eingabe, 1)
        Eingabe = Eingabe.ToUpper()

        Select Case Eingabe

            Case "S"
                Console.WriteLine("Programm läuft ...")

            Case "H"
                Console.WriteLine("Die Online-Hilfe wird geladen ...")

            Case "E"
                Console.WriteLine("Programm erfolgreich beendet.")

            Case Else
                Console.WriteLine("Ihre Eingabe wurde ignoriert.")

        End Select

    End Sub

End Module
End Namespace
