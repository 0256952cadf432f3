' Prints a StringBuilder's maximum capacity, capacity, length and text after construction,
' replacement, an append and an insert.
Imports System.Text

Namespace StringbuilderInfo
Module Module1

    Sub Main()
     Dim sb As New StringBuilder(100, 1000)
        ZeigeStatus(sb)
        sb = New StringBuilder
        ZeigeStatus(sb)
        sb.Append("Hallo Welt!")
        ZeigeStatus(sb)
        ' Index 6 falls just after "Hallo ", so the text becomes "Hallo du schöne Welt!", with
        ' length 21.
        sb.Insert(6, "du schöne ")
        ZeigeStatus(sb)       

    End Sub
    Sub ZeigeStatus(ByVal sb As StringBuilder)
        Console.WriteLine()
        Console.WriteLine("Kapazität (max): {0}", sb.MaxCapacity)
        Console.WriteLine("Kapazität      : {0}", sb.Capacity)
        Console.WriteLine("Länge          : {0}", sb.Length)
        Console.WriteLine("Inhalt         : {0}", sb.ToString)
        Console.WriteLine()
    End Sub

End Module
End Namespace
