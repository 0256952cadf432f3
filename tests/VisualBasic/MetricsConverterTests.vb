Imports VisualBasicLernen.MetricsConverter
Imports Xunit

''' <summary>
''' Checks the converters against known fixed points, then the lowest accepted value of each scale
''' and the first value below it.
''' </summary>
Public Class MetricsConverterTests

    <Fact>
    Public Sub Temperature_SixConversions()
        ' The third argument compares to nine decimal places; 100 °C times 9/5 plus 32 gives 212.
        Assert.Equal(212, Temperature.CelsiusToFahrenheit(100), 9)
        Assert.Equal(373.15, Temperature.CelsiusToKelvin(100), 9)
        Assert.Equal(100, Temperature.FahrenheitToCelsius(212), 9)
        Assert.Equal(273.15, Temperature.FahrenheitToKelvin(32), 9)
        Assert.Equal(32, Temperature.KelvinToFahrenheit(273.15), 9)
        Assert.Equal(-273.15, Temperature.KelvinToCelsius(0), 9)
    End Sub

    <Fact>
    Public Sub Temperature_BoundIsAcceptedBelowThrows()
        ' Each scale's minimum is accepted and lands on absolute zero; 163 shows that
        ' MinValueFahrenheit is −459.67.
        Assert.Equal(0, Temperature.CelsiusToKelvin(Temperature.MinValueCelsius), 9)
        Assert.Equal(0, Temperature.FahrenheitToKelvin(Temperature.MinValueFahrenheit), 9)
        Assert.Equal(-459.67, Temperature.KelvinToFahrenheit(Temperature.MinValueKelvin), 9)
        ' A value just 0.01 below the bound throws for each of the six conversions, whatever unit
        ' the result is in.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.CelsiusToFahrenheit(-273.16))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.CelsiusToKelvin(-273.16))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.FahrenheitToCelsius(-459.68))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.FahrenheitToKelvin(-459.68))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.KelvinToFahrenheit(-0.01))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() Temperature.KelvinToCelsius(-0.01))
    End Sub

    <Fact>
    Public Sub Length_BothWaysRound()
        Dim cm, feet, inch As Integer
        ' 5 ft 10 in is 70 in, and 70 × 2.54 = 177.8, which rounds to 178.
        Length.FeetInchToCm(5, 10, cm)
        Assert.Equal(178, cm)
        ' Here the outputs come first and the centimetres last; 180 / 2.54 ≈ 70.87 in rounds to
        ' 71, which is 5 ft 11 in.
        Length.CmToFeetInch(feet, inch, 180)
        Assert.Equal({5, 11}, {feet, inch})
    End Sub

End Class
