' Converts temperatures among Celsius, Fahrenheit and Kelvin with shared functions. Each function
' first rejects input below absolute zero on its source scale by throwing
' ArgumentOutOfRangeException, then applies a fixed linear formula. The three absolute-zero
' constants act both as these guards and as the conversion offsets. The MinValue properties expose
' them so callers can check the bounds before converting.
Namespace VisualBasicLernen.MetricsConverter
Public Class Temperature


    Private Const absZeroFahrenheit As Double = -459.67
    Private Const absZeroKelvin As Double = 0.0R
    Private Const absZeroCelsius As Double = -273.15

    Public Shared Function CelsiusToFahrenheit(ByVal celsius As Double) As Double
        If celsius < absZeroCelsius Then
            Throw New ArgumentOutOfRangeException()
        End If
        ' For example, 100 gives 900 / 5 + 32 = 212.
        Return (celsius * 9) / 5 + 32
    End Function

    Public Shared Function CelsiusToKelvin(ByVal celsius As Double) As Double
        If celsius < absZeroCelsius Then
            Throw New ArgumentOutOfRangeException()
        End If
        ' Math.Abs turns the negative Celsius constant into a 273.15 offset, so 0 gives 273.15.
        Return celsius + Math.Abs(absZeroCelsius)
    End Function

    Public Shared Function FahrenheitToCelsius(ByVal fahrenheit As Double) As Double
        If fahrenheit < absZeroFahrenheit Then
            Throw New ArgumentOutOfRangeException()
        End If
        Return (fahrenheit - 32) / 1.8
    End Function


    Public Shared Function FahrenheitToKelvin(ByVal fahrenheit As Double) As Double
        If fahrenheit < absZeroFahrenheit Then
            Throw New ArgumentOutOfRangeException()
        End If
        ' Shifting by 459.67 puts zero at absolute zero before scaling, so 32 gives 491.67 / 1.8 =
        ' 273.15.
        Return (fahrenheit + Math.Abs(absZeroFahrenheit)) / 1.8
    End Function


    Public Shared Function KelvinToFahrenheit(ByVal kelvin As Double) As Double
        If kelvin < 0.0R Then
            Throw New ArgumentOutOfRangeException()
        End If
        ' This reverses FahrenheitToKelvin, so 273.15 gives 491.67 - 459.67 = 32.
        Return kelvin * 1.8 - Math.Abs(absZeroFahrenheit)
    End Function


    Public Shared Function KelvinToCelsius(ByVal kelvin As Double) As Double
        If kelvin < 0.0R Then
            Throw New ArgumentOutOfRangeException()
        End If
        Return kelvin - Math.Abs(absZeroCelsius)
    End Function


    Public Shared ReadOnly Property MinValueKelvin() As Double
        Get
            Return absZeroKelvin
        End Get
    End Property

    Public Shared ReadOnly Property MinValueFahrenheit() As Double
        Get
            Return absZeroFahrenheit
        End Get
    End Property

    Public Shared ReadOnly Property MinValueCelsius() As Double
        Get
            Return absZeroCelsius
        End Get

    End Property
End Class
End Namespace
