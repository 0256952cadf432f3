Imports System.IO
Imports Xunit

''' <summary>
''' One test per Visual Basic program, through its built exe, then the rules and error paths it rests on.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub Speicherstatus_AlignsTotals()
        ' The program is given no input.
        Dim output = Run("012_Speicherstatus/src/bin/Debug/Speicherstatus.exe")
        ' The program writes its own lines with CRLF, and the numbers may contain comma group
        ' separators; a lone LF ends the output.
        Assert.Matches("^Aktueller Speicherstatus \(in KByte\):\r\n\r\n   physikalisch: *[\d,]+ \([\d,]+ frei\)\r\n   virtuell    : *[\d,]+ \([\d,]+ frei\)\r\n\r\n\n$", output)
        ' Splitting on LF alone leaves each CR in place; index 2 is the physikalisch line and
        ' index 3 the virtuell line.
        Dim lines = output.Split(ChrW(10))
        ' Equal positions of " (" show that both totals are padded to the same width.
        Assert.Equal(lines(2).IndexOf(" ("), lines(3).IndexOf(" ("))
    End Sub

    <Fact>
    Public Sub ComputerObjekt_RunsToItsEnd()
        ' "x" answers the closing key prompt.
        Dim output = Run("016_ComputerObjekt/src/bin/Debug/ComputerObjekt.exe", "x")
        Assert.Contains("Folgender Text ist vorhanden:" & vbLf & "Dieser Text wird in die Zwischenablage kopiert" & vbLf, output)
        Assert.Contains("Clock.LocalTime.Month = " & Now.Month & vbLf, output)
        ' This row needs a working network, since the ping has to succeed.
        Assert.Contains("IsAvailable: True" & vbLf & "Ping: True" & vbLf, output)
        Assert.EndsWith("Bitte Taste drücken, um Programm zu beenden..." & vbLf, output)
    End Sub

    <Fact>
    Public Sub Personen_BirthdaysAndNames()
        ' The whole output is compared, blank lines included.
        Assert.Equal(
            "--- Klasse Person testen" & vbLf & "meier.Name: Karla Meier" & vbLf & "meier.Alter: 34" & vbLf &
            "Namensänderung wird durchgeführt" & vbLf & "meier.Name: Karla Meier-Schmitz" & vbLf &
            "Geburtstag von meier ergibt: True" & vbLf & "meier.Alter: 35" & vbLf &
            "MyBase.ToString ergibt: Klassen.Personen+Person" & vbLf & "Die Person heisst: Karla Meier-Schmitz. Sie ist 35 Jahre alt." & vbLf & vbLf & vbLf &
            "--- Klasse Person2 testen" & vbLf & "müller.KompletterName: Müller, Fritz" & vbLf & vbLf &
            "--- Klasse Lehrer testen" & vbLf & "stein.Name: Karl Stein" & vbLf & "stein.Fach : Mathematik" & vbLf & "stein.Alter : 32" & vbLf &
            "Geburtstag von stein ergibt: True" & vbLf & "stein.Alter : 33" & vbLf & vbLf,
            Run("024_Klassen/src/bin/Debug/App.exe", "x"))
    End Sub

    <Fact>
    Public Sub Personen_AgeUnknownThenSetOnce()
        ' The nested type is named with "+" after its containing type.
        Dim personType = LoadType("024_Klassen/src/bin/Debug/App.exe", "Klassen.Personen+Person")
        ' Given only a name, the person's age is unknown, so Geburtstag returns False and ToString
        ' leaves out the age sentence.
        Dim person As Object = Activator.CreateInstance(personType, "Anna")
        Assert.False(person.Geburtstag())
        Assert.Equal("MyBase.ToString ergibt: Klassen.Personen+Person" & vbLf & "Die Person heisst: Anna. ", person.ToString())
        person.Alter = 20
        ' Once the age is set, a birthday raises it by one, from 20 to 21.
        Assert.True(person.Geburtstag())
        Assert.Equal(21, person.Alter)
        ' The age can be set only once; a second assignment throws with the program's own message.
        Dim ex = Assert.Throws(Of InvalidOperationException)(Sub() person.Alter = 30)
        Assert.Equal("Das Alter ist bereits definiert.", ex.Message)

        ' Lehrer takes a name and a subject, and its age is set and read back like a Person's.
        Dim lehrer As Object = Activator.CreateInstance(LoadType("024_Klassen/src/bin/Debug/App.exe", "Klassen.Personen+Lehrer"), "Karl Stein", "Physik")
        Assert.Equal("Physik", lehrer.Fach)
        lehrer.Alter = 40
        Assert.Equal(40, lehrer.Alter)
    End Sub

    <Fact>
    Public Sub Datentypen_ShowsAllTypes()
        ' "xy" supplies the key presses the program waits for.
        Dim output = Run("027_Datentypen/src/bin/Debug/App.exe", "xy")
        Assert.StartsWith("Informationen über die Variable i" & vbLf & "System.Int32" & vbLf & "System.ValueType" & vbLf & "System.Object" & vbLf, output)
        Assert.Contains("Informationen über die Variable s" & vbLf & "System.String" & vbLf & "System.Object" & vbLf, output)
        Assert.EndsWith(vbLf & vbLf & "SByte = System.SByte" & vbLf & "Byte = System.Byte" & vbLf & "Integer = System.Int32" & vbLf &
            "UInteger = System.UInt32" & vbLf & "Short = System.Int16" & vbLf & "UShort = System.UInt16" & vbLf & "Long = System.Int64" & vbLf &
            "ULong = System.UInt64" & vbLf & "Single = System.Single" & vbLf & "Double = System.Double" & vbLf & "Decimal = System.Decimal" & vbLf &
            "Boolean = System.Boolean" & vbLf & "Char = System.Char" & vbLf, output)
    End Sub

    <Fact>
    Public Sub StringbuilderInfo_CapacityGrows()
        Dim output = Run("028_My/src/bin/Debug/App.exe")
        ' At the start the builder has capacity 100 with a maximum of 1000, and it is empty.
        Assert.StartsWith(vbLf & "Kapazität (max): 1000" & vbLf & "Kapazität      : 100" & vbLf & "Länge          : 0" & vbLf, output)
        ' "Hallo du schöne Welt!" is 21 characters long.
        Assert.EndsWith("Länge          : 21" & vbLf & "Inhalt         : Hallo du schöne Welt!" & vbLf & vbLf, output)
    End Sub

    <Fact>
    Public Sub FileSystemObjekt_WritesReadsAndCleansUp()
        ' A new random directory under the temp path becomes the program's working directory, so
        ' its files are written there.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Try
            Dim output = Run("036_FileSystemObjekt/src/bin/Debug/FileSystemObjekt.exe", "x", dir.FullName)
            ' The program is expected to report that C:\VBXTest is missing, and to carry on
            ' anyway.
            Assert.StartsWith("Das aktuelle Verzeichnis ist " & dir.FullName & vbLf & "Der übergeordnete Pfad ist C:\VBXTest" & vbLf &
                "Der Name lautet kleineDatei.txt" & vbLf & "Der Ordner C:\VBXTest ist nicht vorhanden." & vbLf, output)
            Assert.Contains("fileInfo.Length: 48" & vbLf, output)
            Assert.Contains(vbLf & "Das ist der Inhalt der Datei kleineDatei.txt." & vbLf & "Name: /" & vbLf, output)
            ' The program deletes what it created, so the directory is empty again.
            Assert.Empty(dir.GetFileSystemInfos())
        Finally
            ' The Finally removes the directory and its contents even when an assertion has
            ' failed.
            dir.Delete(True)
        End Try
    End Sub

    <Fact>
    Public Sub ArithmetischeOperatoren_IntegerAndDouble()
        ' Line endings mix LF and CRLF as the program writes them. In 3.5\1.2 both operands are
        ' rounded to whole numbers first, 3.5 to 4 and 1.2 to 1, so the result is 4.
        Assert.Equal("9+4=13" & vbLf & "3.5+1.2=4.7" & vbCrLf & vbLf & "9-4=5" & vbLf & "3.5-1.2=2.3" & vbCrLf & vbLf &
            "9*4=36" & vbLf & "3.5*1.2=4.2" & vbCrLf & vbLf & "9/4=2" & vbLf & "3.5/1.2=2.91666666666667" & vbCrLf & vbLf &
            "9\4=2" & vbLf & "3.5\1.2=4" & vbCrLf & vbLf & "9^4=6561" & vbLf & "3.5^1.2=4.49657304993204" & vbCrLf & vbLf,
            Run("043_ArithmetischeOperatoren/src/bin/Debug/ArithmetischeOperatoren.exe", "x"))
    End Sub

    <Fact>
    Public Sub ForEach_ListsTheDrives()
        ' The program's list must match the drives this test process sees, one name per line, in
        ' the same order.
        Dim names = DriveInfo.GetDrives().Select(Function(d) d.Name & vbLf)
        Assert.Equal(String.Concat(names), Run("047_ForEach/src/bin/Debug/ForEach.exe"))
    End Sub

    <Theory>
    <InlineData("start", "Programm läuft ...")>
    <InlineData("S", "Programm läuft ...")>
    <InlineData("h", "Die Online-Hilfe wird geladen ...")>
    <InlineData("H", "Die Online-Hilfe wird geladen ...")>
    <InlineData("e", "Programm erfolgreich beendet.")>
    <InlineData("Ende", "Programm erfolgreich beendet.")>
    <InlineData("x", "Ihre Eingabe wurde ignoriert.")>
    <InlineData("", "Ihre Eingabe wurde ignoriert.")>
    Public Sub Menue_Choices(input As String, expected As String)
        ' Start, help and end are each accepted as a full word or as an initial in either case;
        ' any other input, empty included, is ignored.
        Assert.Equal("Bitte wählen Sie eine Funktion:" & vbCrLf & vbCrLf & " (S)tart" & vbCrLf & " (H)ilfe" & vbCrLf & " (E)nde" & vbCrLf & vbLf & expected & vbLf,
            Run("050_Men/src/bin/Debug/App.exe", input))
    End Sub

    <Theory>
    <InlineData("12 + 30", "Ergebnis: 42")>
    <InlineData("12  -  30", "Ergebnis: -18")>
    <InlineData("12 * 3", "Ergebnis: 36")>
    <InlineData("7 : 2", "Ergebnis: 3.5")>
    <InlineData("7 / 0", "Ergebnis: Infinity")>
    <InlineData("7 % 2", "Fehler: ungültiger Operator!")>
    <InlineData("7/2", "Ungültige Eingabe.")>
    <InlineData("7 / 2 1", "Ungültige Eingabe.")>
    <InlineData("7 + 99999999999", "Ungültige Eingabe.")>
    Public Sub Rechner3_Tasks(input As String, expected As String)
        ' The trailing LF completes the input line. An operator needs spaces on both sides, an
        ' extra token or an eleven-digit operand makes the input invalid, and dividing by zero
        ' prints Infinity.
        Assert.Equal("Geben Sie eine Aufgabe ein: " & expected & vbLf, Run("055_My/src/bin/Debug/App.exe", input & vbLf))
    End Sub

End Class
