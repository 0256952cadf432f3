Namespace Datentypen
Module Module1

    ' Mit den Datentypen, deren Aufzählung als Teil von
    ' Visual-Studio installiert wird, befasst sich ein
    ' eigenes Kapitel des Buches. Weil aber bereits in
    ' den ersten Kapiteln einige Basisdatentypen benötigt
    ' werden, ist in diesem Kapitel eine kurze Darstellung
    ' der Datentypen enthalten.

    ' Datentypen gibt es, weil sich die Art und Weise
    ' der Verwendung und der Darstellung verschiedener
    ' Arten von Variablen mit dem Datentyp unterscheidet.
    ' So sind die Anweisungen zur Darstellung und
    ' Bearbeitung einer Zahl verschieden zu den Anweisungen,
    ' um eine Zeichenkette darzustellen und zu bearbeiten.

    ' Jeder Datentyp bietet also eine unterschiedliche
    ' Art und Weise zur Darstellung von Werten, und stellt
    ' die Befehle bereit, um mit diesen Werten umzugehen.

    Sub Main()

        ' Jede Variable hat einen Datentyp, um zu sehen,
        ' um welchen es sich handelt, gibt es die Methode
        ' GetType, die von jedem Datentyp geerbt wird.

        Dim i As Integer = 1
        Console.WriteLine("Informationen über die Variable i")
        Console.WriteLine(i.GetType.ToString)
        Console.WriteLine(i.GetType.BaseType.ToString)
        ' Integer derives from System.ValueType, which derives from System.Object, so this line
        ' prints System.Object and a third BaseType would be Nothing.
        Console.WriteLine(i.GetType.BaseType.BaseType.ToString)
        ' Assembly.ToString prints the assembly's full display name, not just a file name.
        Console.WriteLine(i.GetType.Assembly.ToString)
        Console.WriteLine()

        ' Auch zu den Methoden einer Variablen kommt man
        ' mit Hilfe des Datentyps. Intellisense liefert nach
        ' Eingabe eines Punktes die Liste jener Eigenschaften
        ' und Methoden, die von einem Datentyp unterstützt
        ' werden. Mit den gleichen Methoden kann auch auf die
        ' Assembly der Variablen zugegriffen werden.

        Dim s As String = "Datentypen"
        Console.WriteLine("Informationen über die Variable s")
        Console.WriteLine(s.GetType.ToString)
        ' String derives directly from System.Object, so one BaseType level already reaches the
        ' root; a second BaseType here would be Nothing and ToString on it would throw.
        Console.WriteLine(s.GetType.BaseType.ToString)
        Console.WriteLine(s.GetType.Assembly.ToString)
        Console.WriteLine()
        ' Waits for a key so the console window stays open and the output remains readable.
        Console.ReadKey()

        ' Das .NET Framework unterstützt eine Vielzahl
        ' verschiedenster Datentypen. Es ist auch möglich,
        ' eigene Datentypen zu definieren. In diesem Buch
        ' werden nun jene Datentypen vorgestellt, die
        ' beim .NET-Framework "mitgeliefert" werden.
        AnalyzeAllTypes()

    End Sub

    ' Intellisense stellt die Liste der Datentypen
    ' nach Eingabe von "as" was als Hilfestellung
    ' bei der Namensvergabe dienen soll.
    Public Sub AnalyzeAllTypes()

        ' Informationen über alle Datentypen des .NET-Frameworks
        ' 1. Ganzzahlen (Integers) und Gleitkommatypen (Floating-point)
        ' 2. Gleitkommatypen höherer Genauigkeit (Decimal)
        ' 3. Logische Werte (Boolean)
        ' 4. Zeichen (Char)

        Console.WriteLine()

        ' SByte, Byte
        Dim s As SByte = 1
        Console.WriteLine("SByte = " & s.GetType.ToString)

        Dim b As Byte = 1
        Console.WriteLine("Byte = " & b.GetType.ToString)

        ' Integer, UInteger
        Dim i As Integer = 1
        ' The Visual Basic keyword differs from the runtime name, for example this prints "Integer
        ' = System.Int32"; Short and Long likewise print System.Int16 and System.Int64.
        Console.WriteLine("Integer = " & i.GetType.ToString)

        Dim ui As UInteger = 1
        Console.WriteLine("UInteger = " & ui.GetType.ToString)

        ' Short, UShort
        Dim sh As Short = 1
        Console.WriteLine("Short = " & sh.GetType.ToString)

        Dim ush As UShort = 1
        Console.WriteLine("UShort = " & ush.GetType.ToString)

        ' Long, ULong
        Dim l As Long = 1
        Console.WriteLine("Long = " & l.GetType.ToString)

        Dim ul As ULong = 1
        Console.WriteLine("ULong = " & ul.GetType.ToString)

        ' Single, Double
        Dim sg As Single = 1
        Console.WriteLine("Single = " & sg.GetType.ToString)

        Dim d As Double = 1
        Console.WriteLine("Double = " & d.GetType.ToString)

        ' Decimal
        Dim dec As Decimal = 1
        Console.WriteLine("Decimal = " & dec.GetType.ToString)

        ' Logische Werte (Boolean)
        Dim bo As Boolean = False
        Console.WriteLine("Boolean = " & bo.GetType.ToString)

        ' Buchstaben (Char)
        Dim c As Char = "c"c
        ' The trailing c makes "c" a Char literal; without it the literal would be a String.
        Console.WriteLine("Char = " & c.GetType.ToString)

        Console.ReadKey()

    End Sub

End Module
End Namespace
