' Reads one arithmetic task from the console as "number operator number", checks that it has
' exactly three space-separated parts with integer operands, then prints the result or an error
' message.
Namespace Rechner3
Module Module1
    Sub Main()

        Dim calcLine As String
        Dim operatorString As String
        Dim parts() As String
        Dim result As String
        Dim num1 As Integer
        Dim num2 As Integer
        Dim separator() As Char
        separator = {" "c}

        Console.Write("Geben Sie eine Aufgabe ein: ")
        calcLine = Console.ReadLine()

        ' Dropping empty entries lets several spaces separate the tokens, but "3+4" stays a single
        ' part and is rejected.
        parts = calcLine.Split(separator, StringSplitOptions.RemoveEmptyEntries)

        If parts.Length <> 3 OrElse Not Integer.TryParse(parts(0), num1) OrElse Not Integer.TryParse(parts(2), num2) Then
            Console.WriteLine("Ungültige Eingabe.")
        Else
            operatorString = parts(1)

            Select Case operatorString
                Case "+"
                    result = "Ergebnis: " & num1 + num2
                Case "-"
                    result = "Ergebnis: " & num1 - num2
                Case "*"
                    result = "Ergebnis: " & num1 * num2
                Case ":", "/"
                    ' Integer operands divided with "/" give a Double, so "7 / 2" prints 3.5, and
                    ' a divisor of 0 yields Infinity or NaN instead of an exception.
                    result = "Ergebnis: " & num1 / num2
                Case Else
                    result = "Fehler: ungültiger Operator!"
            End Select

            Console.WriteLine(result)
        End If
    End Sub
End Module
End Namespace
