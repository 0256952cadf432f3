Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Collections.ObjectModel


''' <summary>
''' Beispiel für den Zugriff auf FileSystem-Objekte.
''' </summary>
Module FileSystemSamples

    Sub Main()
        FileAndFolderOperations()
        DrivesInformation()
        ' This keeps the console window open until a key is pressed.
        System.Console.ReadKey()
    End Sub

    ''' <summary>
    ''' Informationen über Laufwerke ausgeben.
    ''' </summary>
    Sub DrivesInformation()
        ' Ausgabe der Informationen über die verfügbaren Laufwerke
        Dim drives As ReadOnlyCollection(Of DriveInfo) = My.Computer.FileSystem.Drives

        For Each drive As DriveInfo In drives
            ' Nur Informationen über verfügbare Laufwerke lesen.
            If drive.IsReady Then
                ' VolumeLabel, DriveFormat and the size properties throw on a drive that is not
                ' ready, such as an empty optical drive, hence the IsReady check.
                Console.WriteLine("Name: " + drive.Name)
                Console.WriteLine("VolumeLabel: " + drive.VolumeLabel)
                Console.WriteLine("DriveFormat: " + drive.DriveFormat)
                ' CInt prints the numeric enum value; the next line prints its name.
                Console.WriteLine("DriveType: " & CInt(drive.DriveType))
                Console.WriteLine("DriveType.ToString: " + drive.DriveType.ToString)
                Console.WriteLine("TotalSize: " & drive.TotalSize)
                Console.WriteLine("TotalFreeSpace: " & drive.TotalFreeSpace)
                Console.WriteLine("AvailableFreeSpace: " & drive.AvailableFreeSpace)
                Console.WriteLine("RootDirectory.FullName: " + drive.RootDirectory.FullName)

                Console.WriteLine()
            End If
        Next ' each drive In drives

    End Sub

    ''' <summary>
    ''' Dateien und Verzeichnisse erzeugen, ändern, lesen, löschen.
    ''' </summary>
    Sub FileAndFolderOperations()

        Dim directoryPath As String = "C:\VBXTest"
        Dim fileName As String = "kleineDatei.txt"
        Dim fileContent As String = "Das ist der Inhalt der Datei kleineDatei.txt."
        Dim tempFile As String
        Dim filePath

        ' Aktuelles Verzeichnis ausgeben.
        Console.WriteLine("Das aktuelle Verzeichnis ist " + My.Computer.FileSystem.CurrentDirectory)
        ' This yields C:\VBXTest\kleineDatei.txt, so the parent path is C:\VBXTest and the name is
        ' kleineDatei.txt.
        filePath = My.Computer.FileSystem.CombinePath(directoryPath, fileName)

        ' Informationen über den Pfad ausgeben.
        Console.WriteLine("Der übergeordnete Pfad ist " + My.Computer.FileSystem.GetParentPath(filePath))
        Console.WriteLine("Der Name lautet " + My.Computer.FileSystem.GetName(filePath))

        ' Prüfen, ob das Verzeichnis existiert.
        If My.Computer.FileSystem.DirectoryExists(directoryPath) Then
            Console.WriteLine("Der Ordner " + directoryPath + " ist vorhanden.")
        Else
            ' CreateDirectory below also succeeds when the folder already exists, so this check
            ' only reports and changes nothing.
            Console.WriteLine("Der Ordner " + directoryPath + " ist nicht vorhanden.")
        End If

        ' Verzeichnis erzeugen.
        My.Computer.FileSystem.CreateDirectory(directoryPath)

        ' Datei erzeugen.
        My.Computer.FileSystem.WriteAllText(filePath, fileContent, False)

        ' Prüfen, ob die Datei existiert.
        If My.Computer.FileSystem.FileExists(filePath) Then
            Console.WriteLine("Die Datei " & filePath & " ist vorhanden.")
            ' This runs after the write, so Length and the times reflect the new content.
            DisplayFileInfo(filePath)
        Else
            Console.WriteLine("Die Datei " & filePath & " ist nicht vorhanden.")
        End If

        ' Datei lesen (Inhalt als Text).
        Console.WriteLine(My.Computer.FileSystem.ReadAllText(filePath, System.Text.Encoding.UTF8))

        ' Datei kopieren.
        ' Als Zielverzeichnis wird das Temp-Verzeichnis benutzt.
        tempFile = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.Temp, fileName)
        ' CopyFile without an overwrite argument throws if a file of that name is already in the
        ' temp folder, so the temp copy is deleted right after.
        My.Computer.FileSystem.CopyFile(filePath, tempFile)

        ' Datei wieder löschen.
        My.Computer.FileSystem.DeleteFile(tempFile)

        ' Verzeichnis und alle Dateien darin löschen.
        My.Computer.FileSystem.DeleteDirectory(directoryPath, DeleteDirectoryOption.DeleteAllContents)

    End Sub

    ''' <summary>
    ''' Informationen von dem Objekt FileInfo ausgeben.
    ''' </summary>
    ''' <param name="fileName">Dateiname. / File name.</param>
    Private Sub DisplayFileInfo(fileName As String)
        ' Verwendung des FileInfo-Objekts
        Dim fileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fileName)

        Console.WriteLine("FileSystem.GetFileInfo")
        Console.WriteLine("fileInfo.Name: " + fileInfo.Name)
        Console.WriteLine("fileInfo.FullName: " + fileInfo.FullName)
        Console.WriteLine("fileInfo.Directory: " + fileInfo.Directory.ToString)
        Console.WriteLine("fileInfo.DirectoryName: " + fileInfo.DirectoryName)
        Console.WriteLine("fileInfo.Extension: " + fileInfo.Extension)
        Console.WriteLine("fileInfo.Length: " & fileInfo.Length)
        Console.WriteLine("fileInfo.IsReadOnly: " & fileInfo.IsReadOnly)

        ' Attributes is a flag set, so CInt prints the sum of all set bits, e.g. ReadOnly (1) plus
        ' Archive (32) gives 33, while ToString lists the names.
        Console.WriteLine("fileInfo.Attributes: " & CInt(fileInfo.Attributes))
        Console.WriteLine("fileInfo.Attributes.ToString: " + fileInfo.Attributes.ToString)

        Console.WriteLine("fileInfo.CreationTime: " & fileInfo.CreationTime)
        Console.WriteLine("fileInfo.LastAccessTime: " & fileInfo.LastAccessTime)
        Console.WriteLine("fileInfo.LastWriteTime: " & fileInfo.LastWriteTime)
        Console.WriteLine()
    End Sub

End Module
