Namespace VisualBasicLernen.MetricsConverter
Public Module Length
    Public Sub CmToFeetInch(ByRef feet As Integer, ByRef inch As Integer, ByVal cm As Integer)
        Dim inchSum As Double = cm / 2.54
        ' Rounds to whole inches before splitting, e.g. 180 cm = 70.87 in -> 71 -> 5 ft 11 in.
        Dim roundedInches As Integer = CInt(Math.Round(inchSum))

        ' Integer division and Mod split the rounded total into whole feet and a remainder of 0 to
        ' 11 inches.
        feet = roundedInches \ 12
        inch = roundedInches Mod 12
    End Sub

    Public Sub FeetInchToCm(ByVal feet As Integer, ByVal inch As Integer, ByRef cm As Integer)
        Dim inchSum As Integer = 12 * feet + inch
        ' CInt rounds to the nearest centimetre, e.g. 5 ft 11 in = 71 in -> 180.34 -> 180 cm.
        cm = CInt(2.54 * inchSum)
    End Sub
End Module
End Namespace
