''' <summary>
''' Applies each arithmetic operator to an Integer pair and a Double pair, printing every result
''' through composite formatting, with a blank line after each Double line.
''' </summary>
Module Module1

    Sub Main()
        Dim a As Double = 3.5
        Dim b As Double = 1.2
        Dim c As Double
        Dim x As Integer = 9
        Dim y As Integer = 4
        Dim z As Integer

        ' | Addition
        z = x + y
        Console.WriteLine("{0}+{1}={2}", x, y, z)
        c = a + b
        Console.WriteLine("{0}+{1}={2}" & vbCrLf, a, b, c)

        ' | Subtraktion
        z = x - y
        Console.WriteLine("{0}-{1}={2}", x, y, z)
        c = a - b
        Console.WriteLine("{0}-{1}={2}" & vbCrLf, a, b, c)

        ' | Multiplikation
        z = x * y
        Console.WriteLine("{0}*{1}={2}", x, y, z)
        c = a * b
        Console.WriteLine("{0}*{1}={2}" & vbCrLf, a, b, c)

        ' | Floating-Point-Division
        z = x / y
        ' The / operator yields the Double 2.25, and storing it in the Integer z rounds it to 2,
        ' which compiles only with Option Strict Off.
        Console.WriteLine("{0}/{1}={2}", x, y, z)
        c = a / b
        Console.WriteLine("{0}/{1}={2}" & vbCrLf, a, b, c)

        ' | Integer-Division
        z = x \ y
        Console.WriteLine("{0}\{1}={2}", x, y, z)
        ' The \ operator first rounds both Doubles to Long (3.5 to 4, 1.2 to 1), so c becomes 4.
        c = a \ b
        Console.WriteLine("{0}\{1}={2}" & vbCrLf, a, b, c)

        ' | Potenzfkt
        z = x ^ y
        Console.WriteLine("{0}^{1}={2}", x, y, z)
        c = a ^ b
        Console.WriteLine("{0}^{1}={2}" & vbCrLf, a, b, c)

        ' Waits for a key press so the console output stays visible.
        Console.ReadKey()

    End Sub

End Module
