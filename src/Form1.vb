''' <summary>
''' Windows Forms window that inspects and reconfigures, through remote registry reads and writes
''' and a service restart, the software whose settings live under snmpKeyLocation on a local or
''' remote Windows machine. Connecting reads the OS details, the SNMP service state and a serial
''' number, and only a connect that finishes sets connectedToMachine. Every other action checks that
''' flag, and any edit of the computer name clears it. The install-information tab builds one row of
''' generated text boxes per provider subkey, while the configuration tab loads one chosen
''' provider's values into twelve fixed label/text box slots. Saving reads the visible slots back,
''' writes them under that provider's subkey, applies the debug setting and then restarts the SNMP
''' service.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Registry path whose subkeys are the providers; each provider's settings are values under
    ''' snmpKeyLocation plus a backslash and the provider name.
    ''' </summary>
    Dim snmpKeyLocation As String = "SOFTWARE\FENLANIX\Informant"
    Dim snmpServiceName As String = "SNMP"
    ''' <summary>
    ''' Gate for the install-information tab, the provider list and saving. Only btnConnect_Click
    ''' sets it True, after every read has succeeded, and txtComputerName_TextChanged clears it so a
    ''' changed name forces a new connect.
    ''' </summary>
    Dim connectedToMachine As Boolean = False
    ''' <summary>
    ''' Shipping versions per provider, filled on the first connect. GetShippingVersion looks keys
    ''' up in lowercase. If GetShippingVersions returns an empty list, the next connect tries again.
    ''' </summary>
    Dim shippingVersions As New SortedList(Of String, String)
    ''' <summary>
    ''' Set in Form1_Load and used only to find the installation guide PDF; the settings guide is
    ''' looked up beside the running executable instead.
    ''' </summary>
    Dim installDirectory As String = ""

    ''' <summary>
    ''' Clears every result field first so values from an earlier machine are never shown beside a
    ''' failed attempt. Then it reads the remote values in a fixed order, with ProductName first,
    ''' because only that read decides whether the connect failed.
    ''' </summary>
    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        connectedToMachine = False
        tabConfiguration.Enabled = False
        txtOSVersion.Text = ""
        txtBuildNumber.Text = ""
        txtReleaseID.Text = ""

        txtSNMPInformantInstalled.Text = ""
        txtSNMPInformantInstalled.BackColor = Color.White
        txtSNMPServiceDetected.Text = ""
        txtSNMPServiceDetected.BackColor = Color.White

        ' Refresh repaints the cleared fields and labels now, since the remote reads below block
        ' the UI thread until they finish.
        Refresh()

        If shippingVersions.Count = 0 Then
            shippingVersions = GetShippingVersions()
        End If

        If txtComputerName.Text.Trim.Length > 0 Then
            lblConnecting.Text = "Connecting ..."
            lblConnecting.ForeColor = Color.Black
            lblConnecting.Visible = True
            Refresh()
            Try
                If tabConfiguration.SelectedTab.Name.ToLower.Equals("installinformation") Then
                    ClearAllSoftwareInformation()
                End If

                ' ProductName is read first as the connectivity check. A null or blank result ends
                ' the attempt, and since connectedToMachine is still False, Finally leaves the tabs
                ' disabled.
                Dim osVersion As String = RemoteComputerRegistryRead(txtComputerName.Text.Trim, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductName")
                ' Exit Sub inside the Try still runs the Finally block, which leaves the tabs
                ' disabled.
                If Not IsNothing(osVersion) AndAlso osVersion.Trim.Length > 0 Then
                    txtOSVersion.Text = osVersion
                Else
                    lblConnecting.Text = "Connection Failed."
                    lblConnecting.ForeColor = Color.Red
                    Exit Sub
                End If

                ' Build number and release ID are optional. A missing value shows UNKNOWN without
                ' failing the connect.
                Dim buildNumber As String = RemoteComputerRegistryRead(txtComputerName.Text.Trim, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber")
                If Not IsNothing(buildNumber) AndAlso buildNumber.Trim.Length > 0 Then
                    txtBuildNumber.Text = buildNumber
                Else
                    txtBuildNumber.Text = "UNKNOWN"
                End If

                Dim releaseNumber As String = RemoteComputerRegistryRead(txtComputerName.Text.Trim, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ReleaseID")
                If Not IsNothing(releaseNumber) AndAlso releaseNumber.Trim.Length > 0 Then
                    txtReleaseID.Text = releaseNumber
                Else
                    txtReleaseID.Text = "UNKNOWN"
                End If

                Dim snmpService As String = GetServiceState(txtComputerName.Text.Trim, snmpServiceName)
                ' A blank state string means the service was not found, and the field shows that
                ' in red. Any non-blank state, such as a stopped service, counts as detected.
                If snmpService.Trim.Length > 0 Then
                    txtSNMPServiceDetected.Text = snmpService
                    txtSNMPServiceDetected.BackColor = Color.LightGreen
                Else
                    txtSNMPServiceDetected.Text = "Not Detected"
                    txtSNMPServiceDetected.BackColor = Color.LightCoral
                End If

                Dim serialNumber As String = RemoteComputerRegistryRead(txtComputerName.Text.Trim, snmpKeyLocation, "Serial Number")
                ' The presence of any non-blank Serial Number value under snmpKeyLocation is taken
                ' as the sign that the software is installed.
                If Not IsNothing(serialNumber) AndAlso serialNumber.Trim.Length > 0 Then
                    txtSNMPInformantInstalled.Text = "True"
                    txtSNMPInformantInstalled.BackColor = Color.LightGreen
                Else
                    txtSNMPInformantInstalled.Text = "False"
                    txtSNMPInformantInstalled.BackColor = Color.LightCoral
                End If

                connectedToMachine = True

                ' Only the visible tab is loaded. Switching tabs later reloads through
                ' tabConfiguration_SelectedIndexChanged.
                If tabConfiguration.SelectedTab.Name.ToLower.Equals("installinformation") Then
                    CreateSoftwareInformation(txtComputerName.Text.Trim)
                Else
                    Dim providers() As String = RemoteComputerRegistrySubkeys(txtComputerName.Text.Trim, snmpKeyLocation)
                    cboInformantProvider.Items.Clear()
                    ' Index 0 is a placeholder that saving rejects. Setting SelectedIndex to 0
                    ' after Clear moves it from -1, which raises
                    ' cboInformantProvider_SelectedIndexChanged.
                    cboInformantProvider.Items.Add("Select Provider")
                    For Each provider In providers
                        cboInformantProvider.Items.Add(provider)
                    Next
                    cboInformantProvider.SelectedIndex = 0
                End If

                lblConnecting.Text = "Connected"
                lblConnecting.ForeColor = Color.ForestGreen

            Catch ex As Exception
                MsgBox("There was an error connecting to " & txtComputerName.Text.Trim & " and retrieving the relevant information. Please verify the computer name is correct." & ex.Message)
                lblConnecting.Text = "Connection Failed."
                lblConnecting.ForeColor = Color.Red
            Finally
                ' The tabs are enabled only when every step up to connectedToMachine = True
                ' succeeded.
                If connectedToMachine Then
                    tabConfiguration.Enabled = True
                End If
            End Try
        Else
            MsgBox("Please enter a computer name.")
        End If
    End Sub

    ''' <summary>
    ''' Writes every visible configuration slot, then the debug setting, then restarts the SNMP
    ''' service, in that order, so the restart comes after all writes have been made. The button is
    ''' disabled during the work and is turned back on only after the restart call returns.
    ''' </summary>
    Private Sub btnSaveRestartService_Click(sender As Object, e As EventArgs) Handles btnSaveRestartService.Click
        Dim provider As String

        ' The length check is not trimmed, and an empty name does nothing at all, with no message.
        If txtComputerName.Text.Length > 0 Then
            If connectedToMachine Then
                ' Index 0 is the Select Provider placeholder, so a real provider must be chosen.
                If IsNothing(cboInformantProvider.SelectedItem) OrElse cboInformantProvider.SelectedIndex = 0 Then
                    MsgBox("Please select a SNMP Informant Provider.")
                    Exit Sub
                Else
                    provider = cboInformantProvider.SelectedItem.ToString
                End If

                btnSaveRestartService.Enabled = False
                lblStatus.Visible = True

                lblStatus.Text = "Applying Configuration ..."

                Refresh()

                ' Keys are the slot label texts and values are the trimmed text box contents.
                ' SortedList yields them in key order, not slot order.
                Dim configurationValues As SortedList(Of String, String) = CollectConfigurationValues()
                For Each key In configurationValues.Keys
                    RemoteRegistryUpdateKey(txtComputerName.Text.Trim, snmpKeyLocation & "\" & provider, key, configurationValues(key))
                Next

                ' The debug text comes from txtConfigDebugMode, which btnToggleDebugMode_Click
                ' flips. The two number strings are passed through unchanged.
                RemoteRegistrySetDebugMode(txtComputerName.Text.Trim, snmpKeyLocation & "\" & provider, txtConfigDebugMode.Text, "5", "2")

                lblStatus.Text = "Restarting Service ..."
                Refresh()

                RestartRemoteService(txtComputerName.Text.Trim, snmpServiceName)

                lblStatus.Text = "Configuration Complete!"
                btnSaveRestartService.Enabled = True
            Else
                MsgBox("Please connect to the machine first.")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips only the exact words true and false, in any case. Blank or other text is left as it
    ''' is.
    ''' </summary>
    Private Sub btnToggleDebugMode_Click(sender As Object, e As EventArgs) Handles btnToggleDebugMode.Click
        If txtConfigDebugMode.Text.Trim.Length > 0 Then
            If txtConfigDebugMode.Text.ToLower.Equals("true") Then
                txtConfigDebugMode.Text = "False"
            ElseIf txtConfigDebugMode.Text.ToLower.Equals("false") Then
                txtConfigDebugMode.Text = "True"
            End If
        End If
    End Sub

    Private Sub btnOpenDownloadSite_Click(sender As Object, e As EventArgs) Handles btnOpenDownloadSite.Click
        ' Any failure to launch the default handler is reported in a message box instead of being
        ' raised.
        Try
            Process.Start("https://www.vendor.example/downloads.htm")
        Catch ex As Exception
            MsgBox("There was an error launching the downloads page. " & ex.Message)
        End Try
    End Sub

    Private Sub btnReadInstallationandConfigurationGuide_Click(sender As Object, e As EventArgs) Handles btnReadInstallationandConfigurationGuide.Click
        Try
            ' The file name is appended directly to the result of VerifyFolderPath, with no
            ' separator added here.
            Dim pdfLocation As String = VerifyFolderPath(installDirectory) & "SNMP Informant - Installation and Configuration Guide.pdf"
            If My.Computer.FileSystem.FileExists(pdfLocation) Then
                Process.Start(pdfLocation)
            Else
                MsgBox("Could not find the pdf located at " & pdfLocation)
            End If
        Catch ex As Exception
            MsgBox("There was an error launching the pdf. " & ex.Message)
        End Try
    End Sub

    Private Sub btnReadSettingsGuide_Click(sender As Object, e As EventArgs) Handles btnReadSettingsGuide.Click
        Try
            ' This guide is looked for in the executable's startup folder, not in
            ' installDirectory.
            Dim pdfLocation As String = VerifyFolderPath(Application.StartupPath) & "SNMP Informant - Registry Settings.pdf"
            If My.Computer.FileSystem.FileExists(pdfLocation) Then
                Process.Start(pdfLocation)
            Else
                MsgBox("Could not find the pdf located at " & pdfLocation)
            End If
        Catch ex As Exception
            MsgBox("There was an error launching the pdf. " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the slot whose label reads pathname, takes the folder part of its value and opens that
    ''' folder on the target machine through its administrative drive share.
    ''' </summary>
    Private Sub btnOpenLogDirectory_Click(sender As Object, e As EventArgs) Handles btnOpenLogDirectory.Click
        Dim lblTextBeginning As String = "lblconfigvalue"
        Dim txtTextBeginning As String = "txtconfigvalue"
        Dim number As Integer = 1
        Dim pathname As String = ""

        ' ControlCollection lookup by name ignores case, so lblconfigvalue3 finds lblConfigValue3.
        ' The label text must equal pathname, ignoring case. If no slot matches, number ends at
        ' 13.
        Do While number <= 12 AndAlso Not Configuration.Controls(lblTextBeginning & number).Text.ToLower.Equals("pathname")
            number += 1
        Loop

        If number <= 12 Then
            For Each ctrl As Control In Configuration.Controls
                ' The text box with the same slot number holds the value. For example, a match on
                ' label 3 reads txtConfigValue3.
                If TypeOf ctrl Is TextBox AndAlso ctrl.Name.ToLower.Equals(txtTextBeginning & number) Then
                    pathname = ctrl.Text
                    Exit For
                End If
            Next
        Else
            MsgBox("No pathname found.")
            Exit Sub
        End If

        ' A blank value opens nothing and shows no message.
        If pathname.Trim.Length > 0 Then
            Try

                pathname = System.IO.Path.GetDirectoryName(pathname)
                ' Example: C:\Logs\agent.log gives C:\Logs from GetDirectoryName, which becomes
                ' \\HOST\C$\Logs, where HOST is the trimmed computer name.
                pathname = "\\" & txtComputerName.Text.Trim & "\" & pathname.Replace(":", "$")
                System.Diagnostics.Process.Start("explorer.exe", pathname)
            Catch ex As Exception
                MsgBox("There was an error open the file explorer in " & pathname & ". " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub lblAbout_Click(sender As Object, e As EventArgs) Handles lblAbout.Click
        ' The dialog is modal and is disposed once it closes.
        Dim aboutForm = New frmAbout()
        aboutForm.ShowDialog()
        aboutForm.Dispose()
    End Sub

    ''' <summary>
    ''' Form1_Load sets the name too, so this also runs at startup and leaves the tabs disabled
    ''' until the first connect.
    ''' </summary>
    Private Sub txtComputerName_TextChanged(sender As Object, e As EventArgs) Handles txtComputerName.TextChanged
        connectedToMachine = False
        tabConfiguration.Enabled = False
        lblConnecting.Visible = False
    End Sub

    ''' <summary>
    ''' Reloads the tab's content on every visit, so install rows and the provider list always
    ''' reflect the latest remote state.
    ''' </summary>
    Private Sub tabConfiguration_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabConfiguration.SelectedIndexChanged
        If tabConfiguration.SelectedTab.Name.ToLower.Equals("installinformation") Then
            ' Old generated rows are removed before any new ones are built, even when not
            ' connected.
            ClearAllSoftwareInformation()
            If connectedToMachine Then
                CreateSoftwareInformation(txtComputerName.Text.Trim)
            Else
                MsgBox("Please connect to the machine.")
            End If
        ElseIf tabConfiguration.SelectedTab.Name.ToLower.Equals("configuration") Then
            If connectedToMachine Then
                Dim providers() As String = RemoteComputerRegistrySubkeys(txtComputerName.Text.Trim, snmpKeyLocation)
                cboInformantProvider.Items.Clear()
                cboInformantProvider.Items.Add("Select Provider")
                For Each provider In providers
                    cboInformantProvider.Items.Add(provider)
                Next
                cboInformantProvider.SelectedIndex = 0
            Else
                MsgBox("Please connect to the machine.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected provider's registry values in the twelve numbered slots. It hides and
    ''' empties all slots first, then fills them from slot 1 upward, skipping the keys in
    ''' defaultConfigurationKeys.
    ''' </summary>
    Private Sub cboInformantProvider_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInformantProvider.SelectedIndexChanged
        ' These values are never shown as editable fields. Because CollectConfigurationValues reads
        ' only the visible fields, saving never writes them directly.
        Dim defaultConfigurationKeys As New List(Of String) From {"(Default)", "Version", "Serial Number", "SnmpLogLevel", "SnmpLogType"}
        Dim provider As String = cboInformantProvider.SelectedItem.ToString
        Dim lblTextBeginning As String = "lblconfigvalue"
        Dim txtTextBeginning As String = "txtconfigvalue"

        Try
            lblStatus.Visible = False
            btnSaveRestartService.Enabled = False
            btnOpenLogDirectory.Enabled = False

            ' Whether or not this block runs, the save button is enabled afterwards. If an
            ' exception is thrown, it stays disabled.
            If Not IsNothing(provider) AndAlso provider.Trim.Length > 0 Then
                For Each ctrl As Control In Configuration.Controls
                    If TypeOf ctrl Is Label AndAlso ctrl.Name.ToLower.StartsWith(lblTextBeginning) Then
                        ctrl.Visible = False
                    End If
                    If TypeOf ctrl Is TextBox AndAlso ctrl.Name.ToLower.StartsWith(txtTextBeginning) Then
                        ctrl.Visible = False
                        ctrl.Text = ""
                    End If
                Next

                Dim configurationItems = RemoteRegistryReadInformantProviderConfigOptions(txtComputerName.Text.Trim, snmpKeyLocation & "\" & provider)

                ' Debug mode is shown as True when either logging value exists on the provider,
                ' whatever its content.
                If configurationItems.ContainsKey("SnmpLogLevel") Or configurationItems.ContainsKey("SnmpLogType") Then
                    txtConfigDebugMode.Text = "True"
                Else
                    txtConfigDebugMode.Text = "False"
                End If

                Dim count As Integer = 1

                For Each key In configurationItems.Keys
                    ' The log-folder button is enabled once the provider has at least one value,
                    ' whether or not a pathname slot exists.
                    btnOpenLogDirectory.Enabled = True
                    ' count advances only for displayed keys. Example: keys (Default), Pathname,
                    ' Version and Interval put Pathname in slot 1 and Interval in slot 2. After
                    ' slot 12, no control name matches, so extra keys are not shown.
                    If Not defaultConfigurationKeys.Contains(key) Then
                        For Each ctrl As Control In Configuration.Controls
                            ' The Not Visible check makes each slot take only the first key
                            ' assigned to it during this pass.
                            If TypeOf ctrl Is Label AndAlso ctrl.Name.ToLower.Equals(lblTextBeginning & count) AndAlso Not ctrl.Visible Then
                                ctrl.Visible = True
                                ctrl.Text = key
                            End If
                            If TypeOf ctrl Is TextBox AndAlso ctrl.Name.ToLower.Equals(txtTextBeginning & count) AndAlso Not ctrl.Visible Then
                                ctrl.Visible = True
                                ctrl.Text = configurationItems(key)
                            End If
                        Next
                        count += 1
                    End If
                Next
            End If

            btnSaveRestartService.Enabled = True

        Catch ex As Exception
            MsgBox("There was an error displaying the configuration settings for " & cboInformantProvider.SelectedItem.ToString & ". " & ex.Message)
        End Try

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults to the local machine so a connect can be made without typing.
        txtComputerName.Text = Environment.MachineName
        ' GetInstallDirectory is passed a fixed path, and its result is kept for the installation
        ' guide button.
        installDirectory = GetInstallDirectory("C:\Program Files\SNMP Informant")
    End Sub

    ''' <summary>
    ''' Removes the generated row text boxes from the install-information tab. The txtExample boxes
    ''' are kept because CreateSoftwareInformation copies their widths.
    ''' </summary>
    Public Sub ClearAllSoftwareInformation()
        Try
            ' Iterates backwards because disposing a control removes it from Controls and shifts
            ' the later indexes. A forward loop would skip the control after each removal.
            For i = InstallInformation.Controls.Count - 1 To 0 Step -1
                If TypeOf (InstallInformation.Controls.Item(i)) Is TextBox And Not (InstallInformation.Controls.Item(i).Name.ToLower.StartsWith("txtexample")) Then
                    InstallInformation.Controls.Item(i).Dispose()
                End If
            Next
        Catch ex As Exception
            MsgBox("There was an error removing the software information. " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row of read-only-style text boxes per provider whose registry details can be read.
    ''' It returns True on success and False when not connected or when an error occurs. Rows are
    ''' placed below lblLine, with each column aligned to its header label's X and sized to the
    ''' matching txtExample box.
    ''' </summary>
    Public Function CreateSoftwareInformation(computerName As String)
        If connectedToMachine Then
            Try
                ' The provider list and the reads below use txtComputerName, not the computerName
                ' argument.
                Dim providers = RemoteComputerRegistrySubkeys(txtComputerName.Text.Trim, snmpKeyLocation)
                Dim serialNumber As String = ""
                Dim installDate As String = ""
                Dim installVersion As String = ""
                Dim debugMode As String = ""

                Dim rowSpacing As Integer = 15
                Dim locationCount As Integer = 0
                ' Example: with lblLine at Y=100 and text boxes 20 high, rows land at 115, 150 and
                ' 185, since each row advances by 15 plus the box height.
                Dim newControlLocationY As Integer = lblLine.Location.Y + rowSpacing
                For Each provider In providers
                    ' A provider whose details cannot be read gets no row, and no vertical space
                    ' is used for it.
                    If GetSoftwareInformationFromRemoteComputerRegistry(txtComputerName.Text.Trim, snmpKeyLocation & "\" & provider, serialNumber, installVersion, installDate, debugMode) Then
                        Dim txtProvider As New TextBox
                        txtProvider.Name = "Product" & locationCount
                        txtProvider.Location = New Point(lblHeaderProduct.Location.X, newControlLocationY)
                        txtProvider.Width = txtExampleproduct.Width
                        txtProvider.Text = provider
                        InstallInformation.Controls.Add(txtProvider)

                        Dim txtSerialNumber As New TextBox
                        txtSerialNumber.Name = "SerialNumber" & locationCount
                        txtSerialNumber.Location = New Point(lblHeaderSerialNumber.Location.X, newControlLocationY)
                        txtSerialNumber.Width = txtExampleSerialNumber.Width
                        ' The provider named standard, in any case, shows a fixed no-license text
                        ' instead of its serial value.
                        If provider.ToLower.Equals("standard") Then
                            txtSerialNumber.Text = "No License Required"
                        Else
                            txtSerialNumber.Text = serialNumber
                        End If
                        InstallInformation.Controls.Add(txtSerialNumber)

                        Dim txtInstallDate As New TextBox
                        txtInstallDate.Name = "InstallDate" & locationCount
                        txtInstallDate.Location = New Point(lblHeaderInstallDate.Location.X, newControlLocationY)
                        txtInstallDate.Width = txtExampleInstallDate.Width
                        txtInstallDate.Text = installDate
                        InstallInformation.Controls.Add(txtInstallDate)

                        Dim txtInstallVersion As New TextBox
                        txtInstallVersion.Name = "InstallVersion" & locationCount
                        txtInstallVersion.Location = New Point(lblHeaderInstallVersion.Location.X, newControlLocationY)
                        txtInstallVersion.Width = txtExampleInstallVersion.Width
                        txtInstallVersion.Text = installVersion
                        InstallInformation.Controls.Add(txtInstallVersion)

                        Dim txtShippingVersion As New TextBox
                        txtShippingVersion.Name = "ShippingVersion" & locationCount
                        txtShippingVersion.Location = New Point(lblHeaderShippingVersion.Location.X, newControlLocationY)
                        txtShippingVersion.Width = txtExampleShippingVersion.Width
                        txtShippingVersion.Text = GetShippingVersion(provider)
                        InstallInformation.Controls.Add(txtShippingVersion)

                        ' The shipping version is highlighted whenever it differs from the
                        ' installed text, which includes the Can't Reach Web default.
                        If Not txtInstallVersion.Text.Equals(txtShippingVersion.Text) Then
                            txtShippingVersion.BackColor = Color.LightGreen
                        End If

                        Dim txtDebugMode As New TextBox
                        txtDebugMode.Name = "DebugMode" & locationCount
                        txtDebugMode.Location = New Point(lblHeaderDebugMode.Location.X, newControlLocationY)
                        txtDebugMode.Width = txtExampleDebugMode.Width
                        txtDebugMode.Text = debugMode
                        InstallInformation.Controls.Add(txtDebugMode)

                        ' The comparison is case-sensitive, so only the exact text True is
                        ' highlighted.
                        If txtDebugMode.Text.Equals("True") Then
                            txtDebugMode.BackColor = Color.Khaki
                        End If

                        newControlLocationY = newControlLocationY + rowSpacing + txtProvider.Height
                    End If
                Next
            Catch ex As Exception
                MsgBox("There was an error creating the software information. " & ex.Message)
                Return False
            End Try
        Else
            MsgBox("Please connect to the machine first.")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Collects each slot whose label and text box are both visible, keyed by the label text. These
    ''' are exactly the slots that cboInformantProvider_SelectedIndexChanged filled.
    ''' </summary>
    Public Function CollectConfigurationValues() As SortedList(Of String, String)
        Dim configValues As New SortedList(Of String, String)

        Try
            ' And evaluates both sides, and a slot counts only when both controls are visible.
            If txtConfigValue1.Visible And lblConfigValue1.Visible Then
                configValues.Add(lblConfigValue1.Text, txtConfigValue1.Text.Trim)
            End If
            If txtConfigValue2.Visible And lblConfigValue2.Visible Then
                configValues.Add(lblConfigValue2.Text, txtConfigValue2.Text.Trim)
            End If
            If txtConfigValue3.Visible And lblConfigValue3.Visible Then
                configValues.Add(lblConfigValue3.Text, txtConfigValue3.Text.Trim)
            End If
            If txtConfigValue4.Visible And lblConfigValue4.Visible Then
                configValues.Add(lblConfigValue4.Text, txtConfigValue4.Text.Trim)
            End If
            If txtConfigValue5.Visible And lblConfigValue5.Visible Then
                configValues.Add(lblConfigValue5.Text, txtConfigValue5.Text.Trim)
            End If
            If txtConfigValue6.Visible And lblConfigValue6.Visible Then
                configValues.Add(lblConfigValue6.Text, txtConfigValue6.Text.Trim)
            End If
            If txtConfigValue7.Visible And lblConfigValue7.Visible Then
                configValues.Add(lblConfigValue7.Text, txtConfigValue7.Text.Trim)
            End If
            If txtConfigValue8.Visible And lblConfigValue8.Visible Then
                configValues.Add(lblConfigValue8.Text, txtConfigValue8.Text.Trim)
            End If
            If txtConfigValue9.Visible And lblConfigValue9.Visible Then
                configValues.Add(lblConfigValue9.Text, txtConfigValue9.Text.Trim)
            End If
            If txtConfigValue10.Visible And lblConfigValue10.Visible Then
                configValues.Add(lblConfigValue10.Text, txtConfigValue10.Text.Trim)
            End If
            If txtConfigValue11.Visible And lblConfigValue11.Visible Then
                configValues.Add(lblConfigValue11.Text, txtConfigValue11.Text.Trim)
            End If
            If txtConfigValue12.Visible And lblConfigValue12.Visible Then
                configValues.Add(lblConfigValue12.Text, txtConfigValue12.Text.Trim)
            End If

        Catch ex As Exception
            ' SortedList.Add throws on a duplicate label text. The message is shown and the
            ' entries added before it are still returned and saved.
            MsgBox("There was an error getting the configuration values." & ex.Message)
        End Try

        Return configValues
    End Function


    ''' <summary>
    ''' The provider name is lowercased before the lookup, so only lowercase keys in
    ''' shippingVersions can match. Any provider without an entry gets defaultValue.
    ''' </summary>
    Public Function GetShippingVersion(provider As String, Optional defaultValue As String = "Can't Reach Web") As String
        If shippingVersions.ContainsKey(provider.ToLower) Then
            Return shippingVersions(provider.ToLower)
        Else
            Return defaultValue
        End If
    End Function

End Class
