''' <summary>
''' Clicking Connect reads the chosen computer through its registry, fills in the Windows version,
''' build, release ID, SNMP service state and whether the provider software is installed, and then
''' enables the configuration tab. A blank name is refused with a prompt. Any computer other than
''' this one fails: the form shows its own advice followed by the message that the remote registry
''' open throws. Editing the name afterwards drops the connection until Connect is clicked again.
''' </summary>
Public Class ConnectTests
    <Fact>
    Public Sub ConnectReadsTheComputersVersionServiceAndInstallation()
        Using form = Ui.Connect()
            Assert.Equal("Connected", form.lblConnecting.Text)
            Assert.Equal("Windows Server 2019 Standard", form.txtOSVersion.Text)
            Assert.Equal("17763", form.txtBuildNumber.Text)
            Assert.Equal("1809", form.txtReleaseID.Text)
            Assert.Equal("Running", form.txtSNMPServiceDetected.Text)
            Assert.Equal("True", form.txtSNMPInformantInstalled.Text)
            Assert.True(form.tabConfiguration.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectFailsWithoutANameOrForAnUnreachableComputer()
        Using form = Ui.Open(), dialogs As New Dialogs()
            form.txtComputerName.Text = " "
            form.btnConnect.PerformClick()
            Assert.Equal({"Please enter a computer name."}, dialogs.Shown)

            dialogs.Shown.Clear()
            form.txtComputerName.Text = "NO-SUCH-PC"
            form.btnConnect.PerformClick()
            Assert.Equal("Connection Failed.", form.lblConnecting.Text)
            Assert.EndsWith("Verify the computer name is correct. The network path was not found.", dialogs.Shown.Single())
            Assert.False(form.tabConfiguration.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheComputerNameDropsTheConnection()
        Using form = Ui.Connect()
            ' The trailing space still connects once Connect is clicked, so the name is trimmed
            ' before it is used.
            form.txtComputerName.Text = Environment.MachineName & " "
            Assert.False(form.tabConfiguration.Enabled)
            Assert.False(form.lblConnecting.Visible)

            form.btnConnect.PerformClick()
            Assert.True(form.tabConfiguration.Enabled)
        End Using
    End Sub
End Class
