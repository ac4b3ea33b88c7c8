''' <summary>
''' Helpers that read and change the 64-bit LocalMachine registry hive on the local or a remote
''' computer, check and restart Windows services through ServiceController, and parse a downloaded
''' web page into name/version pairs. Each remote registry helper opens the base key with
''' OpenRemoteBaseKey and one subkey beneath it, and a Using block disposes both. A missing subkey
''' gives an empty or False result, and the registry helpers show exceptions to the user in a
''' message box rather than letting them propagate. The module has no fields, so the functions share
''' no state and can be called in any order.
''' </summary>
Module ModMain
    ''' <summary>
    ''' Reads InstallLocation from the local machine's uninstall entries, trying the first uninstall
    ''' key and then the agent-edition key. If neither key exists, or the value is missing or empty,
    ''' defaultValue is returned. On an exception it shows a message and returns regKeyValue, which
    ''' is still empty if the failure came before the value was read.
    ''' </summary>
    Public Function GetInstallDirectory(Optional ByVal defaultValue As String = "C:\Program Files\SNMP Informant") As String
        Dim regKeyValue As String = ""
        Dim registryKeyName As String

        Try
            ' The Registry64 view makes a 32-bit process see the 64-bit uninstall entries instead
            ' of being redirected to WOW6432Node.
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(
               Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
                registryKeyName = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SNMP Informant_is1"

                Dim key As Microsoft.Win32.RegistryKey = rk.OpenSubKey(registryKeyName)
                'Check to see if it was not the agent. 
                If key Is Nothing Then
                    registryKeyName = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SNMP Informant Agent Standard Edition_is1"
                    key = rk.OpenSubKey(registryKeyName)

                    If key Is Nothing Then
                        Return defaultValue
                    End If
                End If

                ' GetValue returns Nothing when InstallLocation is absent, and the check below
                ' turns both Nothing and an empty string into defaultValue.
                regKeyValue = key.GetValue("InstallLocation")
                ' key is not owned by the Using block, so it is closed here; rk is still disposed
                ' by End Using, including on the early returns.
                key.Close()
                If IsNothing(regKeyValue) OrElse regKeyValue.Length < 1 Then
                    Return defaultValue
                End If
            End Using

        Catch ex As Exception
            MsgBox("There was an error reading from the registry for the install information." & ex.Message)
        End Try

        Return regKeyValue
    End Function
    ''' <summary>
    ''' Returns one value from HKLM\key on targetComputerName as a string, or an empty string when
    ''' the subkey does not exist; a missing value name yields Nothing. An IOException, such as when
    ''' the computer cannot be reached, gets a message asking the user to check the name, and any
    ''' other exception gets a generic message.
    ''' </summary>
    Public Function RemoteComputerRegistryRead(ByVal targetComputerName As String, ByVal key As String, ByVal value As String) As String
        Dim registryValue As String = ""

        Try
            ' Using skips disposal of a resource that is Nothing, so rKey may be Nothing here and
            ' is tested below; rKey is disposed before rk.
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, targetComputerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)

                If rKey Is Nothing Then
                    Return ""
                End If

                registryValue = rKey.GetValue(value)
            End Using

        Catch ioEx As IO.IOException
            MsgBox("There was an error checking the registry for " & targetComputerName & ". Verify the computer name is correct. " & ioEx.Message, MsgBoxStyle.Exclamation)
            Return registryValue
        Catch ex As Exception
            MsgBox("There was an error checking the registry for " & targetComputerName & ". " & ex.Message, MsgBoxStyle.Exclamation)
            Return registryValue
        End Try


        Return registryValue
    End Function
    ''' <summary>
    ''' Returns the names of the immediate subkeys of HKLM\key on the remote computer. subkeys(-1)
    ''' is a zero-length array, and it is returned when the key is missing or an error occurs, so
    ''' callers can loop over the result without a Nothing check.
    ''' </summary>
    Public Function RemoteComputerRegistrySubkeys(targetComputerName As String, key As String) As String()
        Dim subkeys(-1) As String

        Try
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, targetComputerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)

                If rKey Is Nothing Then
                    Return subkeys
                End If

                subkeys = rKey.GetSubKeyNames
            End Using

        Catch ex As Exception
            MsgBox("There was an error checking OS version for " & targetComputerName & ". " & ex.Message, MsgBoxStyle.Exclamation)
            Return subkeys
        End Try

        Return subkeys
    End Function
    ''' <summary>
    ''' Maps every value name under the remote key to the ToString text of its data. SortedList
    ''' keeps the entries ordered by name, and ContainsKey keeps Add from throwing on a name already
    ''' present. On error, the entries collected before the failure are returned.
    ''' </summary>
    Public Function RemoteRegistryReadInformantProviderConfigOptions(computerName As String, key As String) As SortedList(Of String, String)
        Dim configOptions As New SortedList(Of String, String)

        Try
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, computerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)

                If rKey Is Nothing Then
                    Return configOptions
                End If

                Dim valueNames As String() = rKey.GetValueNames

                For Each valueName In valueNames
                    If Not configOptions.ContainsKey(valueName) Then
                        configOptions.Add(valueName, rKey.GetValue(valueName).ToString)
                    End If
                Next
            End Using

        Catch ex As Exception
            MsgBox("There was an error getting the config options for " & key & " on " & computerName & ". " & ex.Message, MsgBoxStyle.Exclamation)
            Return configOptions
        End Try

        Return configOptions
    End Function

    'For old versions of the provider (not 64 bit), add regwow6432node to the key name and change the view to REgistry32
    Public Function GetSoftwareInformationFromRemoteComputerRegistry(computerName As String,
                                                          key As String,
                                                          ByRef serialNumber As String, ByRef installVersion As String, ByRef installDate As String, ByRef debugMode As String) As Boolean

        ' Fills the ByRef outputs from the remote key and returns True once the key has been read,
        ' or False when it is missing or an error occurs. When the key is missing the outputs are
        ' left untouched, and after an error they may be partly filled.
        Try
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, computerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)

                If rKey Is Nothing Then
                    Return False
                End If

                installVersion = rKey.GetValue("Version")
                serialNumber = rKey.GetValue("Serial Number")
                ' Either logging value being present reports "True". These are the same names that
                ' RemoteRegistrySetDebugMode creates and deletes.
                If rKey.GetValueNames.Contains("SnmpLogLevel") Or rKey.GetValueNames.Contains("SnmpLogType") Then
                    debugMode = "True"
                Else
                    debugMode = "False"
                End If

                Dim installFolder As String = rKey.GetValue("Pathname")
                If Not IsNothing(installFolder) AndAlso installFolder.Trim.Length > 0 Then
                    ' The install date is the creation time of the install folder, read over the
                    ' administrative share; for example, Pathname C:\Program Files\X on computer
                    ' PC1 becomes \\PC1\C$\Program Files\X.
                    Dim installDateTime = IO.File.GetCreationTime("\\" & computerName & "\" & installFolder.Replace("C:", "C$"))
                    ' The format gives a two-digit day, the abbreviated month name from the
                    ' current culture, a comma and a four-digit year.
                    installDate = installDateTime.ToString("dd MMM, yyyy")
                Else
                    installDate = "-"
                End If
            End Using

        Catch ex As Exception
            MsgBox("There was an error checking information for " & key & " on " & computerName & ". " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Opens the key for writing and overwrites an existing value only when its stored contents
    ''' differ, keeping the value's existing registry kind. A value name that does not exist is
    ''' reported to the user but not created, and the function still returns True. Only a missing
    ''' key or an exception returns False.
    ''' </summary>
    Public Function RemoteRegistryUpdateKey(computerName As String, keyName As String, valueName As String, value As String) As Boolean

        Try
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, computerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(keyName, True)

                If rKey Is Nothing Then
                    MsgBox("The key " & keyName & " was not found on the machine " & computerName & ".")
                    Return False
                End If

                If rKey.GetValueNames.Contains(valueName) Then
                    ' Equals compares the stored object with the string, so a stored Integer never
                    ' equals value and is written again on every call.
                    If Not rKey.GetValue(valueName).Equals(value) Then
                        rKey.SetValue(valueName, value, rKey.GetValueKind(valueName))
                    End If
                Else
                    MsgBox("The value " & valueName & " does not exist for the key " & keyName & " on the computer " & computerName & ".")
                End If
            End Using

        Catch ex As Exception
            MsgBox("There was an error writing a value to key " & keyName & " on " & computerName & ". " & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Enabling creates SnmpLogLevel and SnmpLogType as DWords (5 and 2 by default) only when they
    ''' are absent, so a value that is already present keeps its old setting even if a different
    ''' logLevel is passed. Disabling deletes whichever of the two exist.
    ''' </summary>
    Public Function RemoteRegistrySetDebugMode(computerName As String, keyName As String, debugMode As Boolean, Optional logLevel As String = "5", Optional logType As String = "2") As Boolean
        Dim SnmpLogLevel As String = "SnmpLogLevel"
        Dim SnmpLogType As String = "SnmpLogType"
        Try
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, computerName, Microsoft.Win32.RegistryView.Registry64),
                  rKey As Microsoft.Win32.RegistryKey = rk.OpenSubKey(keyName, True)

                If rKey Is Nothing Then
                    MsgBox("The key " & keyName & " was not found on the machine " & computerName & ".")
                    Return False
                End If

                If debugMode Then
                    If Not rKey.GetValueNames.Contains(SnmpLogLevel) Then
                        rKey.SetValue(SnmpLogLevel, logLevel, Microsoft.Win32.RegistryValueKind.DWord)
                    End If

                    If Not rKey.GetValueNames.Contains(SnmpLogType) Then
                        rKey.SetValue(SnmpLogType, logType, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                Else
                    If rKey.GetValueNames.Contains(SnmpLogLevel) Then
                        rKey.DeleteValue(SnmpLogLevel)
                    End If

                    If rKey.GetValueNames.Contains(SnmpLogType) Then
                        rKey.DeleteValue(SnmpLogType)
                    End If

                End If
            End Using
        Catch ex As Exception
            MsgBox("There was an error setting the debug mode to " & debugMode & " on " & computerName & ". " & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Lists every service on computerName and compares names without regard to case. It returns
    ''' the Status name of the last match, such as "Running" or "Stopped", or an empty string when
    ''' nothing matches or an error occurs.
    ''' </summary>
    Public Function GetServiceState(ByVal computerName As String, ByVal serviceName As String) As String
        Dim statusString As String = ""
        Try
            For Each scTemp As ServiceProcess.ServiceController In ServiceProcess.ServiceController.GetServices(computerName)
                If scTemp.ServiceName.ToLower.Equals(serviceName.ToLower) Then
                    statusString = scTemp.Status.ToString
                End If
            Next
        Catch ex As Exception
            MsgBox("There was an error getting the status of the service " & serviceName & " on " & computerName & ". " & ex.Message)
        End Try

        Return statusString
    End Function

    ''' <summary>
    ''' Confirms the service exists, stops it unless it is already stopped, then polls until it
    ''' reports Stopped and starts it without waiting for it to run. With 120 tries of 10 seconds
    ''' each, the wait is capped at 1,200 s (20 minutes). Every path returns the initial empty
    ''' string.
    ''' </summary>
    Public Function RestartRemoteService(ByVal computerName As String, ByVal serviceName As String) As String
        Dim statusString As String = ""
        Dim remainingTries As Integer = 120
        Dim serviceExists As Boolean = False

        Try
            Using sc As New ServiceProcess.ServiceController()
                ' MachineName is set before ServiceName and Status are used, so the controller
                ' targets the remote computer rather than the local one.
                sc.MachineName = computerName
                For Each scTemp As ServiceProcess.ServiceController In ServiceProcess.ServiceController.GetServices(computerName)
                    If scTemp.ServiceName.ToLower.Equals(serviceName.ToLower) Then
                        serviceExists = True
                    End If
                Next

                If serviceExists Then
                    sc.ServiceName = serviceName
                    If Not (sc.Status = ServiceProcess.ServiceControllerStatus.Stopped) Then
                        sc.Stop()
                    End If

                    Do
                        ' The first check comes only after a full 10-second sleep, even for a
                        ' service that was already stopped. Refresh is needed because
                        ' ServiceController caches Status.
                        Threading.Thread.Sleep(10000)
                        sc.Refresh()

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            sc.Start()
                            Return statusString
                        End If

                        remainingTries -= 1
                    Loop While (remainingTries > 0)

                    MsgBox("The " & serviceName & " service on the machine " & computerName & " as taken a long time to respond. Please try again.")
                Else
                    MsgBox("The service " & serviceName & " could not be found on the computer " & computerName & ".")
                End If

            End Using
        Catch ex As Exception
            MsgBox("There was an error restarting the status of the service " & serviceName & " on " & computerName & ". " & ex.Message)
        End Try

        Return statusString
    End Function
    ''' <summary>
    ''' Downloads a fixed page and turns each line holding a tagged text, such as
    ''' &lt;Agent&gt;abc&lt;/Agent&gt;, into the entry agent → abc. strKey captures the opening tag
    ''' name and strFilter captures the text between the tags. Names are lower-cased and the first
    ''' occurrence wins. Any failure, including a network error, is swallowed, and the entries
    ''' collected so far are returned, possibly none.
    ''' </summary>
    Public Function GetShippingVersions() As SortedList(Of String, String)
        Dim versionList As New SortedList(Of String, String)

        Try
            ' The leading greedy .* makes both patterns match the last element on a line, so name
            ' and text come from the same element; <a>x</a><b>y</b> gives b → y.
            Dim strFilter As String = ".*<[^\/>]*>([^<]*)<[^>]*>.*"
            Dim strKey As String = ".*<([^\/>]*)>[^<]*<[^>]*>.*"

            Dim request As Net.WebRequest = Net.WebRequest.Create("http://www.netprobe.example/si-versions.htm")
            request.Method = "GET"
            request.UseDefaultCredentials = True

            Dim strSource As String
            Using response As Net.WebResponse = request.GetResponse(),
                  sr As IO.StreamReader = New IO.StreamReader(response.GetResponseStream())
                strSource = sr.ReadToEnd()
            End Using

            ' Declarations, comments, scripts and styles are removed first so that their contents
            ' are not read as version elements.
            strSource = System.Text.RegularExpressions.Regex.Replace(strSource, "<!(.|\s)*?>", "")
            strSource = System.Text.RegularExpressions.Regex.Replace(strSource, "<!--(.|\s)*?-->", "")
            strSource = System.Text.RegularExpressions.Regex.Replace(strSource, "<script.*?</script>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            strSource = System.Text.RegularExpressions.Regex.Replace(strSource, "<style.*?</style>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            ' Lines are split on CR only, so LF is dropped first and CRLF endings become single
            ' CRs; a page with LF-only endings ends up as one line.
            strSource = strSource.Replace(vbLf, "")
            strSource = strSource.Replace(vbTab & " &", "")
            strSource = strSource.Replace(vbTab, "")

            Dim strArray() As Char = {ControlChars.Cr}
            ' RemoveEmptyEntries drops blank lines, so every entry holds some text.
            Dim lines As List(Of String) = strSource.Split(strArray, StringSplitOptions.RemoveEmptyEntries).ToList

            Dim provider As String = ""
            Dim version As String = ""

            For Each line In lines
                If System.Text.RegularExpressions.Regex.IsMatch(line, strFilter) Then
                    provider = System.Text.RegularExpressions.Regex.Match(line, strKey).Groups(1).Value
                    version = System.Text.RegularExpressions.Regex.Match(line, strFilter).Groups(1).Value
                    ' A line can match and still give an empty name or text, as with <>x</a> or
                    ' <a></a>; such lines are skipped here.
                    If Not IsNothing(provider) AndAlso provider.Length > 0 Then
                        If Not IsNothing(version) AndAlso version.Length > 0 Then
                            If Not versionList.ContainsKey(provider.ToLower) Then
                                versionList.Add(provider.ToLower, version)
                            End If
                        End If
                    End If

                End If

                provider = ""
                version = ""
            Next
        Catch ex As Exception

        End Try

        Return versionList
    End Function
    ''' <summary>
    ''' Ensures the path ends in exactly one added backslash: C:\X becomes C:\X\, and C:\X\ is
    ''' returned unchanged. A Nothing path throws on EndsWith.
    ''' </summary>
    Public Function VerifyFolderPath(path As String) As String
        If path.EndsWith("\") Then
            Return path
        Else
            Return path & "\"
        End If
    End Function

End Module
