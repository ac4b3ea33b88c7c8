Imports Directory = System.IO.Directory
Imports File = System.IO.File
Imports Path = System.IO.Path
Imports Registry = Microsoft.Win32.Registry

''' <summary>
''' Covers the buttons available before and after connecting; each test that adds the uninstall
''' entry deletes it in Finally, so the next form falls back to the default folder.
''' </summary>
Public Class StartTests
    Private Const UninstallKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SNMP Informant_is1"
    Private Const InstallationGuide As String = "SNMP Informant - Installation and Configuration Guide.pdf"

    <Fact>
    Public Sub StartShowsThisComputerAndTheInstallationFolderFromTheRegistry()
        ' The folder is never created, so the guide cannot be found there, and the message shows
        ' the path the program built, joined with a backslash.
        Dim folder = Path.Combine(Path.GetTempPath(), "informant-start")
        Using key = Registry.LocalMachine.CreateSubKey(UninstallKey)
            key.SetValue("InstallLocation", folder)
        End Using
        Try
            Using form = Ui.Open(), dialogs As New Dialogs()
                ' A new form starts with this computer's name filled in, which is why Ui.Connect
                ' needs no name.
                Assert.Equal(Environment.MachineName, form.txtComputerName.Text)
                form.btnReadInstallationandConfigurationGuide.PerformClick()
                Assert.Equal({"Could not find the pdf located at " & folder & "\" & InstallationGuide}, dialogs.Shown)
            End Using
        Finally
            ' With the uninstall entry gone, the second form falls back to the default
            ' installation folder under C:\Program Files.
            Registry.LocalMachine.DeleteSubKeyTree(UninstallKey)
        End Try

        Using form = Ui.Open(), dialogs As New Dialogs()
            form.btnReadInstallationandConfigurationGuide.PerformClick()
            Assert.Equal({"Could not find the pdf located at C:\Program Files\SNMP Informant\" & InstallationGuide}, dialogs.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub GuidesAreLookedUpInTheInstallationFolderAndBesideTheProgram()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "informant-guide")).FullName
        ' Only the file's presence decides between the two messages, so an empty file will do.
        File.WriteAllText(Path.Combine(folder, InstallationGuide), "")
        Using key = Registry.LocalMachine.CreateSubKey(UninstallKey)
            key.SetValue("InstallLocation", folder)
        End Using
        Try
            Using form = Ui.Connect(), dialogs As New Dialogs()
                ' Found, then handed to the PDF viewer, which this machine cannot start.
                form.btnReadInstallationandConfigurationGuide.PerformClick()
                Assert.StartsWith("There was an error launching the pdf. ", dialogs.Shown.Single())

                form.tabConfiguration.SelectedIndex = 1
                dialogs.Shown.Clear()
                form.btnReadSettingsGuide.PerformClick()
                ' The settings guide is looked up in Application.StartupPath, not in the
                ' InstallLocation set above, and none is placed there.
                Assert.Equal({"Could not find the pdf located at " & Application.StartupPath & "\SNMP Informant - Registry Settings.pdf"}, dialogs.Shown)
            End Using
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(UninstallKey)
        End Try
    End Sub

    <Fact>
    Public Sub OpenDownloadsSiteHandsTheSiteToTheBrowser()
        Using form = Ui.Open(), dialogs As New Dialogs()
            ' This machine has no browser that Mono can start, so the program's own message shows.
            form.btnOpenDownloadSite.PerformClick()
            Assert.StartsWith("There was an error launching the downloads page. ", dialogs.Shown.Single())
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsVersion()
        ' The expected version comes from the program's own InformationalVersion attribute, so the
        ' test holds for any build.
        Dim version = GetType(Form1).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion
        Using form = Ui.Open(), dialogs As New Dialogs()
            ' lblAbout is a label with no PerformClick, so Ui.Click raises its click by
            ' reflection.
            Ui.Click(form.lblAbout)
            Assert.Contains("Vesion : " & version, dialogs.Shown.Single())
        End Using
    End Sub
End Class
