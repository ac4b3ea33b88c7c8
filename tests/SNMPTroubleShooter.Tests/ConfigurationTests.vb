Imports Directory = System.IO.Directory
Imports File = System.IO.File
Imports Path = System.IO.Path
Imports Registry = Microsoft.Win32.Registry

''' <summary>
''' Each test connects to this computer and works on the second tab of tabConfiguration; the tests
''' run one at a time over one shared registry, so a test that saves must put the values back.
''' </summary>
Public Class ConfigurationTests
    ''' <summary>
    ''' Read through the framework's own Registry, which is the same store the program reaches,
    ''' since a remote registry open answers only for this machine.
    ''' </summary>
    Private Const ExchangeKey As String = "SOFTWARE\FENLANIX\Informant\exchange"
    Private Const SnmpServiceKey As String = "SYSTEM\CurrentControlSet\Services\SNMP"

    ''' <summary>
    ''' Connect must come first, because the configuration tab stays disabled until a connection
    ''' succeeds; selecting a provider then fills the numbered value fields and the debug mode box.
    ''' </summary>
    Private Shared Function ChooseProvider(provider As String) As Form1
        Dim form = Ui.Connect()
        form.tabConfiguration.SelectedIndex = 1
        form.cboInformantProvider.SelectedItem = provider
        Return form
    End Function

    ''' <summary>
    ''' Walks the twelve numbered label and text box pairs and keeps only the visible ones as
    ''' Name=Value, so a provider with four values yields four entries in slot order.
    ''' </summary>
    Private Shared Function Shown(form As Form1) As String()
        Return Enumerable.Range(1, 12).
            Where(Function(n) form.Configuration.Controls("lblConfigValue" & n).Visible).
            Select(Function(n) form.Configuration.Controls("lblConfigValue" & n).Text & "=" & form.Configuration.Controls("txtConfigValue" & n).Text).ToArray()
    End Function

    <Fact>
    Public Sub ChoosingAProviderShowsItsEditableValuesAndDebugMode()
        Using form = ChooseProvider("exchange")
            ' Sorting on item <> "Select Provider" puts the placeholder first, as False sorts
            ' before True, then orders the providers by name, so the check ignores the combo's own
            ' order.
            Assert.Equal({"Select Provider", "exchange", "standard", "storage"}, form.cboInformantProvider.Items.Cast(Of String).OrderBy(Function(item) item <> "Select Provider").ThenBy(Function(item) item))
            Assert.Equal({"CacheTimeout=60", "LogFile=C:\Program Files\SNMP Informant\Exchange\Logs\exchange.log", "MaxConnections=25", "Pathname=C:\Program Files\SNMP Informant\Exchange\exchange.dll"}, Shown(form))
            Assert.Equal("True", form.txtConfigDebugMode.Text)

            ' Switching provider reloads every slot: three values show now, and the fourth slot
            ' from before is hidden.
            form.cboInformantProvider.SelectedItem = "standard"
            Assert.Equal({"CacheSeconds=30", "EnableDiskCounters=1", "Pathname=C:\Program Files\SNMP Informant\Standard\standard.dll"}, Shown(form))
            Assert.Equal("False", form.txtConfigDebugMode.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ToggleFlipsDebugMode()
        Using form = ChooseProvider("exchange")
            form.btnToggleDebugMode.PerformClick()
            Assert.Equal("False", form.txtConfigDebugMode.Text)
            form.btnToggleDebugMode.PerformClick()
            Assert.Equal("True", form.txtConfigDebugMode.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Saves, and so restarts the service, twice: once with debug mode off, once back on.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheValuesSetsDebugModeAndRestartsTheService()
        Using form = ChooseProvider("exchange")
            ' The trailing space is trimmed on save, and "40" is written as a number, not as text.
            form.txtConfigValue2.Text = "D:\Logs\exchange.log "
            form.txtConfigValue3.Text = "40"
            ' With debug mode off, saving removes SnmpLogLevel and SnmpLogType instead of writing
            ' them.
            form.btnToggleDebugMode.PerformClick()
            Assert.True(SaveStopsThenStartsTheService(form))
            Using key = Registry.LocalMachine.OpenSubKey(ExchangeKey)
                Assert.Equal("D:\Logs\exchange.log", key.GetValue("LogFile"))
                Assert.Equal(40, key.GetValue("MaxConnections"))
                Assert.DoesNotContain("SnmpLogLevel", key.GetValueNames())
                Assert.DoesNotContain("SnmpLogType", key.GetValueNames())
            End Using

            ' Puts back the values the other tests expect, then turns debug mode on again so the
            ' two debug values are written back.
            form.txtConfigValue2.Text = "C:\Program Files\SNMP Informant\Exchange\Logs\exchange.log"
            form.txtConfigValue3.Text = "25"
            form.btnToggleDebugMode.PerformClick()
            Assert.True(SaveStopsThenStartsTheService(form))
            Using key = Registry.LocalMachine.OpenSubKey(ExchangeKey)
                Assert.Equal(25, key.GetValue("MaxConnections"))
                Assert.Equal(5, key.GetValue("SnmpLogLevel"))
                Assert.Equal(2, key.GetValue("SnmpLogType"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A background task polls the SNMP service's Status every 100 ms while the save runs on this
    ''' thread; the result is True only if Stopped was seen and Status reads Running after the click
    ''' returns.
    ''' </summary>
    Private Shared Function SaveStopsThenStartsTheService(form As Form1) As Boolean
        Dim stopped = False, saving = True
        Dim watcher = Task.Run(Sub()
                                   Do While Threading.Volatile.Read(saving)
                                       Using service = Registry.LocalMachine.OpenSubKey(SnmpServiceKey)
                                           ' Status holds the state's name as a string, so it is
                                           ' compared with "Stopped"; OrElse keeps the flag set
                                           ' once it has been seen.
                                           stopped = stopped OrElse service.GetValue("Status").Equals("Stopped")
                                       End Using
                                       Threading.Thread.Sleep(100)
                                   Loop
                               End Sub)
        form.btnSaveRestartService.PerformClick()
        ' The flag is cleared and the task awaited before stopped is read, so the watcher's last
        ' poll has finished.
        Threading.Volatile.Write(saving, False)
        watcher.Wait()
        Assert.Equal("Configuration Complete!", form.lblStatus.Text)
        Using service = Registry.LocalMachine.OpenSubKey(SnmpServiceKey)
            Return stopped AndAlso service.GetValue("Status").Equals("Running")
        End Using
    End Function

    <Fact>
    Public Sub OpenProviderDirectoryOpensTheFolderOfPathnameInExplorer()
        ' A shell script named explorer.exe, put first on PATH, writes the arguments it receives
        ' to explorer.args, so the test can see which folder the program asked to open.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "informant-explorer")).FullName
        Dim recorded = Path.Combine(folder, "explorer.args")
        ' Removes the record of an earlier run, so the wait below cannot pass on a stale file.
        File.Delete(recorded)
        File.WriteAllText(Path.Combine(folder, "explorer.exe"), "#!/bin/sh" & vbLf & "printf '%s' ""$*"" > """ & recorded & """" & vbLf)
        Process.Start("chmod", "+x " & folder & "/explorer.exe").WaitForExit()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & searchPath)
        Try
            Using form = ChooseProvider("exchange")
                form.btnOpenLogDirectory.PerformClick()
                Dim waited = Stopwatch.StartNew()
                ' The launched process runs on its own, so the test waits at most ten seconds for
                ' its record.
                Do Until File.Exists(recorded) OrElse waited.Elapsed.TotalSeconds > 10
                    Threading.Thread.Sleep(100)
                Loop
                ' Mono hands explorer.exe its arguments as a shell would split them, so the single
                ' backslashes of \\COMPUTER\C$ are dropped; the folder itself comes with slashes.
                Assert.Equal("\" & Environment.MachineName & "C$/Program Files/SNMP Informant/Exchange", File.ReadAllText(recorded))
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub
End Class
