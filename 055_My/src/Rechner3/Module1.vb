Namespace Rechner3
Module Module1
    Sub Main()

        Dim calcLine As String
        Dim operatorString As String
        Dim temp() As String
        Dim result As String
        Dim num1 As Integer
        Dim num2 As Integer
        Dim seperator() As Char
        seperator = {" "c}

        Console.Write("Geben Sie eine Aufgabe ein: ")
        calcLine = Console.ReadLine()

        ' Parts need spaces between them; repeated spaces are dropped, so "3  +  4" splits into
        ' three parts but "3+4" into one.
        temp = calcLine.Split(seperator, StringSplitOptions.RemoveEmptyEntries)

        If temp.Length <> 3 Then
            Console.WriteLine("Ungültige Eingabe.")
        Else
            num1 = Integer.Parse(temp(0))
            operatorString = temp(1)
            num2 = Integer.Parse(temp(2))

            Select Case operatorString
                Case "+"
                    result = "Ergebnis: " & num1 + num2
                Case "-"
                    result = "Ergebnis: " & num1 - num2
                Case "*"
                    result = "Ergebnis: " & num1 * num2
                Case ":", "/"
                    ' / yields a Double here: 7 / 2 prints 3.5, and a zero divisor prints Infinity
                    ' instead of throwing.
                    result = "Ergebnis: " & num1 / num2
                Case Else
                    result = "Fehler: ungültiger Operator!"
            End Select

            Console.WriteLine(result)
        End If
    End Sub
End Module
End Namespace
