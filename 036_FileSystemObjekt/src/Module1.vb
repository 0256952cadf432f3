' Demonstrates file, folder and drive operations through the FileIO FileSystem class: a working
' folder is created, a text file is written, checked, described, read back, and then the folder is
' deleted. Main runs the file part first, so that folder is gone before the drive listing starts,
' and waits for a key at the end.
Imports System.IO
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO

Module Module1

    Sub Main()
        FileAndFolderOperations()
        DrivesInformation()
        Console.ReadKey()
    End Sub

    Sub DrivesInformation()
        Dim drives As ReadOnlyCollection(Of DriveInfo) = FileSystem.Drives

        For Each drv As DriveInfo In drives

            ' Properties such as VolumeLabel, DriveFormat and TotalSize throw when a drive is not
            ' ready, for example an empty optical drive.
            If drv.IsReady Then
                Console.WriteLine("Name: " & drv.Name)
                Console.WriteLine("VolumeLabel: " & drv.VolumeLabel)
                Console.WriteLine("DriveFormat: " & drv.DriveFormat)
                ' Concatenating the enum gives its numeric value, such as 3 for a fixed disk; the
                ' next line prints the name "Fixed".
                Console.WriteLine("DriveType: " & drv.DriveType)
                Console.WriteLine("DriveType.ToString: " & drv.DriveType.ToString)
                Console.WriteLine("TotalSize: " & drv.TotalSize)
                Console.WriteLine("TotalFreeSpace: " & drv.TotalFreeSpace)
                ' Both free-space figures are in bytes; AvailableFreeSpace can be lower because it
                ' respects the current user's disk quota.
                Console.WriteLine("AvailableFreeSpace: " & drv.AvailableFreeSpace)
                Console.WriteLine("RootDirectory.FullName: " & drv.RootDirectory.FullName)
                Console.WriteLine()
            End If
        Next
    End Sub

    Sub FileAndFolderOperations()
        Dim wd As String = "C:\VBXTest"
        Dim name As String = "kleineDatei.txt"
        Dim text As String = "Das ist der Inhalt der Datei kleineDatei.txt."


        Console.WriteLine("Das aktuelle Verzeichnis ist" & FileSystem.CurrentDirectory)

        ' Gives "C:\VBXTest\kleineDatei.txt", so GetParentPath returns "C:\VBXTest" and GetName
        ' returns "kleineDatei.txt".
        Dim fullPath = FileSystem.CombinePath(wd, name)

        Console.WriteLine("Der übergeorndete Pfad ist " & FileSystem.GetParentPath(fullPath))
        Console.WriteLine("Der übergeorndete Pfad ist " & FileSystem.GetName(fullPath))

        If FileSystem.DirectoryExists(wd) Then
            Console.WriteLine("Der Ordner " & wd & " ist vorhanden.")
        Else
            Console.WriteLine("Der Ordner " & wd & " ist nicht vorhanden.")
        End If

        ' CreateDirectory does nothing if the folder already exists, so it runs whatever the check
        ' above printed and guarantees WriteAllText has a target folder.
        FileSystem.CreateDirectory(wd)

        ' With append set to False, any existing file is overwritten, so repeated runs show only
        ' one copy of the text.
        FileSystem.WriteAllText(fullPath, text, False)

        If FileSystem.FileExists(fullPath) Then
            Console.WriteLine("Die Datei " & fullPath & " ist vorhanden.")
            DisplayFileInfo(fullPath)
        Else
            Console.WriteLine("Die Datei " & fullPath & " ist nicht vorhanden.")
        End If

        Console.WriteLine(FileSystem.ReadAllText(fullPath, System.Text.Encoding.UTF8))

        ' DeleteAllContents removes the folder with everything in it, including any files that
        ' were there before this run.
        FileSystem.DeleteDirectory(wd, DeleteDirectoryOption.DeleteAllContents)


    End Sub

    Sub DisplayFileInfo(ByVal fileName As String)
        Dim file As FileInfo = FileSystem.GetFileInfo(fileName)

        Console.WriteLine(file.Attributes)
        Console.WriteLine(file.CreationTime)
        Console.WriteLine(file.CreationTimeUtc)
        Console.WriteLine(file.Directory)
        Console.WriteLine(file.DirectoryName)
        Console.WriteLine(file.Extension)
        Console.WriteLine(file.FullName)
        Console.WriteLine(file.IsReadOnly)
        Console.WriteLine(file.LastAccessTime)
        Console.WriteLine(file.LastWriteTime)
        Console.WriteLine(file.Length)
        Console.WriteLine(file.Name)
    End Sub

End Module
