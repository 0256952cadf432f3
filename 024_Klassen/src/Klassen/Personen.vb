' Prints a small person model to the console. Main builds a Person, a Person2 and a Lehrer, prints
' their values, and calls Geburtstag between two age readings to show the increment. Person keeps
' its age in a private field that uses -1 to mark an unknown age, and Geburtstag, ToString and the
' Alter setter all check for that value. Lehrer passes name and age to Person's constructors and
' adds a subject, while Person2 stands alone and only formats a first and last name.
Namespace Klassen
Module Personen

    Sub Main()

        Console.WriteLine("--- Klasse Person testen")

        Dim meier As New Person("Karla Meier", 34)
        Console.WriteLine("meier.Name: " & meier.Name)
        Console.WriteLine("meier.Alter: " & meier.Alter)

        Console.WriteLine("Namensänderung wird durchgeführt")
        meier.Name = "Karla Meier-Schmitz"        'ist erlaubt jeder kann ändern
        Console.WriteLine("meier.Name: " & meier.Name)

        ' Geburtstag returns True here because the age 34 is known, so the next age output prints
        ' 35.
        Console.WriteLine("Geburtstag von meier ergibt: " & meier.Geburtstag().ToString)

        Console.WriteLine("meier.Alter: " & meier.Alter)

        Console.WriteLine(meier.ToString())

        Console.WriteLine()
        Console.WriteLine("--- Klasse Person2 testen")

        Dim muller As New Person2("Fritz", "Müller")
        Console.WriteLine("müller.KompletterName: " & muller.KompletterName)

        Console.WriteLine()
        Console.WriteLine("--- Klasse Lehrer testen")

        Dim lehrer As New Lehrer("Karl Stein", 32, "Mathematik")
        Console.WriteLine("stein.Name: " & lehrer.Name)
        Console.WriteLine("stein.Fach : " & lehrer.Fach)
        Console.WriteLine("stein.Alter : " & lehrer.Alter)
        ' Lehrer was built with age 32, so this prints True and the following line prints 33.
        Console.WriteLine("Geburtstag von stein ergibt: " & lehrer.Geburtstag().ToString)

        Console.WriteLine("stein.Alter : " & lehrer.Alter)

        Console.WriteLine()

        Console.ReadKey()

    End Sub


    Public Class Person
        Public Property Name As String
        Private mAlter As Integer
        ''' <summary>
        ''' Marks an unknown age, so a real age of -1 passed to the constructor would also be
        ''' treated as unknown.
        ''' </summary>
        Public Const AlterUndefiniert = -1

        ''' <summary>
        ''' Leaves the age unknown, so the Alter setter can assign it once later.
        ''' </summary>
        Public Sub New(ByVal name As String)

            Me.Name = name
            mAlter = AlterUndefiniert
        End Sub

        Public Sub New(ByVal name As String, ByVal alter As Integer)

            Me.Name = name
            Me.mAlter = alter
        End Sub

        ''' <summary>
        ''' MyBase.ToString is Object's version, which gives the type's full name; the age sentence
        ''' and its line break are added only when the age is known.
        ''' </summary>
        Overrides Function ToString() As String

            Dim sb As New System.Text.StringBuilder

            With sb
                .Append("MyBase.ToString ergibt: ")
                .Append(MyBase.ToString())
                .Append(Environment.NewLine) 'so fügen wirt einen Zeilenumbruch ein
                .Append("Die Person heisst: ")
                .Append(Me.Name)
                .Append(". ")

                If Not (Me.mAlter = AlterUndefiniert) Then
                    .Append("Sie ist ")
                    .Append(CStr(mAlter))
                    .Append(" Jahre alt.")
                    .Append(Environment.NewLine)
                End If
            End With

            Return sb.ToString

        End Function

        ''' <summary>
        ''' Adds one year and returns True only for a known age; an unknown age stays -1 and the
        ''' result is False, so callers can tell whether anything changed.
        ''' </summary>
        Public Function Geburtstag() As Boolean

            If mAlter <> AlterUndefiniert Then
                mAlter = mAlter + 1
                Return True
            Else
                Return False
            End If

        End Function

        Public Property Alter() As Integer

            Get
                Return Me.mAlter
            End Get

            Set(ByVal neuesAlter As Integer)

                ' The setter works as a one-time initializer: it succeeds only while the age is -1
                ' and throws once an age exists, including one given to the constructor.
                If Me.mAlter = AlterUndefiniert Then
                    Me.mAlter = neuesAlter
                Else
                    Throw New InvalidOperationException("Das Alter ist bereits definiert.")
                End If

            End Set

        End Property

    End Class

    Public Class Lehrer
        Inherits Person
        Public Property Fach As String

        Public Sub New(ByVal name As String, ByVal fach As String)
            MyBase.New(name)
            ' VB names ignore case and the parameter fach hides the property, so the right side
            ' reads the parameter.
            Me.Fach = Fach

        End Sub

        Public Sub New(ByVal name As String, ByVal alter As Integer, ByVal fach As String)

            MyBase.New(name, alter)      'immer wenn man das new benutzt bekommt er es als erstes, möchte man das weglassen macht vb dieses new automatisch, auch wenn man es nicht weiter angibt
            Me.Fach = Fach

        End Sub
    End Class


    Public Class Person2
        Private mVorname As String
        Private mNachname As String

        Public Sub New(ByVal vorname As String, ByVal nachname As String)

            Me.mVorname = vorname
            Me.mNachname = nachname
        End Sub

        Public ReadOnly Property KompletterName() As String

            Get
                ' Produces "last, first", for example "Müller, Fritz" for the object built in
                ' Main.
                Return Me.mNachname & ", " & Me.mVorname

            End Get

        End Property

    End Class


End Module
End Namespace
