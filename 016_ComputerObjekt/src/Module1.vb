''' <summary>
''' Runs a fixed series of demonstrations of the My.Computer object. Each routine prints a heading,
''' reads or uses one area of the machine (audio, clipboard, clock, system info, keyboard, mouse or
''' network), writes the results to the console and ends with a blank line. Main calls the routines
''' in a set order and then waits for a key. The routines share no variables, only the console and
''' the machine itself. Only the audio and file-transfer steps catch exceptions, so an exception
''' anywhere else ends the program.
''' </summary>
Module Module1

    Sub Main()
        audioMethods()
        clipboardMethods()
        clockMethods()
        infoMethods()
        keyboardMethods()
        mouseMethods()
        networkMethods()
        ' The program waits for a key press here, which keeps the console window open until the
        ' user has read the output.
        Console.WriteLine("Bitte Taste drücken, um Programm zu beenden...")
        Console.ReadKey()
    End Sub

    Sub audioMethods()
        Console.WriteLine("My.Computer.Audio")

        Try
            ' If the wave file is missing or unreadable, Play throws. The handler prints the
            ' message and the routine goes on to the system sound.
            My.Computer.Audio.Play("c:\wavedatei.wav")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
        ' Stop halts a sound that Audio.Play started in the background, which is Play's default
        ' mode when no mode is passed.
        My.Computer.Audio.Stop()
        Console.WriteLine()
    End Sub

    Sub clipboardMethods()
        Console.WriteLine("My.Computer.Clipboard")

        ' SetText replaces whatever the clipboard held, so the text check below is expected to
        ' succeed and the audio check to fail, unless another process changes the clipboard in
        ' between.
        My.Computer.Clipboard.SetText("Dieser Text wird in die Zwischenablage kopiert")

        If My.Computer.Clipboard.ContainsText Then
            Console.WriteLine("Die Zwischenablage enthält Text. Folgender Text ist vorhanden:")
            Console.WriteLine(My.Computer.Clipboard.GetText)
        End If

        If My.Computer.Clipboard.ContainsAudio Then
            Console.WriteLine("Die Zwischenablage enthält Audio-Daten.")
        Else
            Console.WriteLine("Die Zwischenablage enthält keine Audio-Daten.")
        End If

        ' Clearing removes the demo text and anything the user had on the clipboard before the
        ' program started.
        My.Computer.Clipboard.Clear()
        Console.WriteLine()
    End Sub

    Sub clockMethods()
        Dim clock = My.Computer.Clock
        Console.WriteLine("My.Computer.Clock")

        ' Each LocalTime access reads the clock again, so the values on these lines can come from
        ' slightly different instants, for example on either side of midnight.
        Console.WriteLine("Clock.LocalTime = " & clock.LocalTime)
        Console.WriteLine("Clock.LocalTime.DayOfWeek = " & clock.LocalTime.DayOfWeek)
        Console.WriteLine("Clock.LocalTime.Month = " & clock.LocalTime.Month)
        Console.WriteLine("Clock.LocalTime.ToShortDateString = " & clock.LocalTime.ToShortDateString)
        Console.WriteLine("Clock.LocalTime.ToLongDateString = " & clock.LocalTime.ToLongDateString)
        Console.WriteLine("Clock.LocalTime.ToShortTimeString = " & clock.LocalTime.ToShortTimeString)
        Console.WriteLine()
    End Sub

    Sub infoMethods()
        Dim info = My.Computer.Info
        Console.WriteLine("My.Computer.Info")

        ' The four memory figures are byte counts.
        Console.WriteLine("TotalPhysicalMemory: " & info.TotalPhysicalMemory)
        Console.WriteLine("AvailablePhysicalMemory: " & info.AvailablePhysicalMemory)
        Console.WriteLine("TotalVirtualMemory: " & info.TotalVirtualMemory)
        Console.WriteLine("AvailableVirtualMemory: " & info.AvailableVirtualMemory)
        Console.WriteLine("InstalledUICulture: " & info.InstalledUICulture.ToString)
        Console.WriteLine("InstalledUICulture.DisplayName: " & info.InstalledUICulture.DisplayName)
        Console.WriteLine("InstalledUICulture.EnglishName: " & info.InstalledUICulture.EnglishName)
        Console.WriteLine("InstalledUICulture.IsNeutralCulture: " & info.InstalledUICulture.IsNeutralCulture)
        Console.WriteLine("InstalledUICulture.ThreeLetterISOLanguageName: " & info.InstalledUICulture.ThreeLetterISOLanguageName)
        Console.WriteLine("InstalledUICulture.ThreeLetterWindowsLanguageName: " & info.InstalledUICulture.ThreeLetterWindowsLanguageName)
        Console.WriteLine("InstalledUICulture.TwoLetterISOLanguageName: " & info.InstalledUICulture.TwoLetterISOLanguageName)
        Console.WriteLine("OSFullName: " & info.OSFullName)
        Console.WriteLine("OSPlatform: " & info.OSPlatform)
        Console.WriteLine("OSVersion: " & info.OSVersion)
        ' The service pack comes from Environment.OSVersion rather than from info, and a null or
        ' empty string is reported as none installed.
        If String.IsNullOrEmpty(Environment.OSVersion.ServicePack) Then
            Console.WriteLine("Kein Service Pack installiert")
        Else
            Console.WriteLine("Installiertes Service Pack: {0}", Environment.OSVersion.ServicePack)
        End If
        Console.WriteLine()
    End Sub

    Sub keyboardMethods()
        Dim keyboard = My.Computer.Keyboard
        Console.WriteLine("My.Computer.Keyboard")

        ' Each key state is sampled only at the moment its line runs.
        Console.WriteLine("AltKeyDown: " & keyboard.AltKeyDown)
        Console.WriteLine("CtrlKeyDown: " & keyboard.CtrlKeyDown)
        Console.WriteLine("ShiftKeyDown: " & keyboard.ShiftKeyDown)
        Console.WriteLine("CapsLock: " & keyboard.CapsLock)
        Console.WriteLine("NumLock: " & keyboard.NumLock)
        Console.WriteLine("ScrollLock: " & keyboard.ScrollLock)
        Console.WriteLine()
    End Sub

    Sub mouseMethods()
        Dim mouse = My.Computer.Mouse
        Console.WriteLine("My.Computer.Mouse")

        Console.WriteLine("ButtonsSwapped: " & mouse.ButtonsSwapped)
        Console.WriteLine("WheelExists: " & mouse.WheelExists)
        ' WheelScrollLines is read only when a wheel exists, because reading it without one raises
        ' an exception.
        If (mouse.WheelExists = True) Then
            Console.WriteLine("WheelScrollLines: " & mouse.WheelScrollLines)
        End If
        Console.WriteLine()
    End Sub

    Sub networkMethods()
        Dim network = My.Computer.Network
        Console.WriteLine("My.Computer.Network")

        Console.WriteLine("IsAvailable: " & network.IsAvailable)
        If network.IsAvailable = True Then
            ' The ping sits outside any Try block, so an exception from it would end the program.
            Console.WriteLine("Ping: " & network.Ping("www.pingziel.example"))
        End If

        ' Upload and download share one handler, so a failed upload skips the download. The
        ' download overwrites the uploaded file, with the default timeout of 100 seconds.
        Try
            My.Computer.Network.UploadFile("c:\datei.txt", "http://www.zielserver.com/upload.aspx")
            ' The empty user name and password mean no credentials are sent, and False suppresses
            ' any progress dialog.
            My.Computer.Network.DownloadFile("http://www.zielserver.com/downloads/datei.txt", "C:\datei.txt", "", "", False, 100000, True)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Console.WriteLine()
    End Sub

End Module
