' Reads the machine's total and available physical and virtual memory, converts each to kilobytes
' as formatted strings, and prints them as a two-line report with the totals right-aligned to a
' common width.
Imports System
Imports Microsoft.VisualBasic.Devices


Module Module1
    Sub Main()
        Dim s As String
        Dim sPhysMem_frei As String
        Dim sPhysMem As String
        Dim sVirtMem_frei As String
        Dim sVirtMem As String
        Dim iTmp As Integer

        Dim ms As ComputerInfo
        ms = My.Computer.Info

        ' The / operator yields a Double, and the format rounds it to a whole number with the
        ' current culture's group separators, e.g. 8,589,934,592 bytes becomes 8,388,608.
        sPhysMem = String.Format("{0:#,##0}", ms.TotalPhysicalMemory / 1024)
        sPhysMem_frei = String.Format("{0:#,##0}", ms.AvailablePhysicalMemory / 1024)
        sVirtMem = String.Format("{0:#,##0}", ms.TotalVirtualMemory / 1024)
        sVirtMem_frei = String.Format("{0:#,##0}", ms.AvailableVirtualMemory / 1024)

        ms = Nothing

        'Prüfen wie viele Stellen benötigt werden
        If sPhysMem.Length > sVirtMem.Length Then
            ' The width comes from the longer total so both totals line up; the free values are
            ' not padded.
            iTmp = sPhysMem.Length
        Else
            iTmp = sVirtMem.Length
        End If

        'Augabetext bilden
        s = "Aktueller Speicherstatus (in KByte):" & vbNewLine & vbNewLine

        'physikalischer Speicher
        s &= "   physikalisch: " & sPhysMem.PadLeft(iTmp)
        s &= " (" & sPhysMem_frei & " frei)" & vbNewLine

        'virtueller Speicher
        s &= "   virtuell    : " & sVirtMem.PadLeft(iTmp)
        s &= " (" & sVirtMem_frei & " frei)" & vbNewLine

        'Ausgabe
        Console.WriteLine(s & vbNewLine)

    End Sub

End Module
