Module Module1

    Sub Main()
        ' Loops thru all Drives on system and displays the Name
        Dim drive As System.IO.DriveInfo
        For Each drive In My.Computer.FileSystem.Drives
            ' Name can be read even when a drive is not ready.
            Console.WriteLine(drive.Name)
        Next
    End Sub

End Module
