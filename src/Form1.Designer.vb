<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pnlComputerInfo = New System.Windows.Forms.Panel()
        Me.lblConnecting = New System.Windows.Forms.Label()
        Me.txtReleaseID = New System.Windows.Forms.TextBox()
        Me.lblReleaseID = New System.Windows.Forms.Label()
        Me.txtBuildNumber = New System.Windows.Forms.TextBox()
        Me.lblBuildNumber = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.txtSNMPInformantInstalled = New System.Windows.Forms.TextBox()
        Me.lblSNMPInformantInstalled = New System.Windows.Forms.Label()
        Me.txtSNMPServiceDetected = New System.Windows.Forms.TextBox()
        Me.lblSNMPServiceDetected = New System.Windows.Forms.Label()
        Me.txtOSVersion = New System.Windows.Forms.TextBox()
        Me.lblOSVersion = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.lblComputerName = New System.Windows.Forms.Label()
        Me.tabConfiguration = New System.Windows.Forms.TabControl()
        Me.InstallInformation = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtExampleproduct = New System.Windows.Forms.TextBox()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.txtExampleDebugMode = New System.Windows.Forms.TextBox()
        Me.txtExampleShippingVersion = New System.Windows.Forms.TextBox()
        Me.txtExampleInstallVersion = New System.Windows.Forms.TextBox()
        Me.txtExampleInstallDate = New System.Windows.Forms.TextBox()
        Me.txtExampleSerialNumber = New System.Windows.Forms.TextBox()
        Me.lblHeaderDebugMode = New System.Windows.Forms.Label()
        Me.lblHeaderShippingVersion = New System.Windows.Forms.Label()
        Me.lblHeaderInstallVersion = New System.Windows.Forms.Label()
        Me.lblHeaderInstallDate = New System.Windows.Forms.Label()
        Me.lblHeaderSerialNumber = New System.Windows.Forms.Label()
        Me.lblHeaderProduct = New System.Windows.Forms.Label()
        Me.Configuration = New System.Windows.Forms.TabPage()
        Me.btnOpenLogDirectory = New System.Windows.Forms.Button()
        Me.btnReadSettingsGuide = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtConfigValue12 = New System.Windows.Forms.TextBox()
        Me.lblConfigValue12 = New System.Windows.Forms.Label()
        Me.txtConfigValue11 = New System.Windows.Forms.TextBox()
        Me.lblConfigValue11 = New System.Windows.Forms.Label()
        Me.txtConfigValue10 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue9 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue8 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue6 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue4 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue2 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue7 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue5 = New System.Windows.Forms.TextBox()
        Me.txtConfigValue3 = New System.Windows.Forms.TextBox()
        Me.lblConfigValue10 = New System.Windows.Forms.Label()
        Me.lblConfigValue9 = New System.Windows.Forms.Label()
        Me.txtConfigValue1 = New System.Windows.Forms.TextBox()
        Me.lblConfigValue8 = New System.Windows.Forms.Label()
        Me.lblConfigValue7 = New System.Windows.Forms.Label()
        Me.lblConfigValue6 = New System.Windows.Forms.Label()
        Me.lblConfigValue5 = New System.Windows.Forms.Label()
        Me.lblConfigValue4 = New System.Windows.Forms.Label()
        Me.lblConfigValue3 = New System.Windows.Forms.Label()
        Me.lblConfigValue2 = New System.Windows.Forms.Label()
        Me.lblConfigValue1 = New System.Windows.Forms.Label()
        Me.btnSaveRestartService = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnToggleDebugMode = New System.Windows.Forms.Button()
        Me.txtConfigDebugMode = New System.Windows.Forms.TextBox()
        Me.lblConfigDebugMode = New System.Windows.Forms.Label()
        Me.cboInformantProvider = New System.Windows.Forms.ComboBox()
        Me.lblSelectSNMPInformantProvider = New System.Windows.Forms.Label()
        Me.lblConfigDivider = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAbout = New System.Windows.Forms.Label()
        Me.btnOpenDownloadSite = New System.Windows.Forms.Button()
        Me.btnReadInstallationandConfigurationGuide = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlComputerInfo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConfiguration.SuspendLayout()
        Me.InstallInformation.SuspendLayout()
        Me.Configuration.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlComputerInfo
        '
        Me.pnlComputerInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlComputerInfo.BackColor = System.Drawing.SystemColors.HighlightText
        Me.pnlComputerInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlComputerInfo.Controls.Add(Me.lblConnecting)
        Me.pnlComputerInfo.Controls.Add(Me.txtReleaseID)
        Me.pnlComputerInfo.Controls.Add(Me.lblReleaseID)
        Me.pnlComputerInfo.Controls.Add(Me.txtBuildNumber)
        Me.pnlComputerInfo.Controls.Add(Me.lblBuildNumber)
        Me.pnlComputerInfo.Controls.Add(Me.Label7)
        Me.pnlComputerInfo.Controls.Add(Me.PictureBox1)
        Me.pnlComputerInfo.Controls.Add(Me.btnConnect)
        Me.pnlComputerInfo.Controls.Add(Me.txtSNMPInformantInstalled)
        Me.pnlComputerInfo.Controls.Add(Me.lblSNMPInformantInstalled)
        Me.pnlComputerInfo.Controls.Add(Me.txtSNMPServiceDetected)
        Me.pnlComputerInfo.Controls.Add(Me.lblSNMPServiceDetected)
        Me.pnlComputerInfo.Controls.Add(Me.txtOSVersion)
        Me.pnlComputerInfo.Controls.Add(Me.lblOSVersion)
        Me.pnlComputerInfo.Controls.Add(Me.txtComputerName)
        Me.pnlComputerInfo.Controls.Add(Me.lblComputerName)
        Me.pnlComputerInfo.Location = New System.Drawing.Point(12, 12)
        Me.pnlComputerInfo.Name = "pnlComputerInfo"
        Me.pnlComputerInfo.Size = New System.Drawing.Size(760, 106)
        Me.pnlComputerInfo.TabIndex = 0
        '
        'lblConnecting
        '
        Me.lblConnecting.AutoSize = True
        Me.lblConnecting.Location = New System.Drawing.Point(330, 49)
        Me.lblConnecting.Name = "lblConnecting"
        Me.lblConnecting.Size = New System.Drawing.Size(73, 13)
        Me.lblConnecting.TabIndex = 14
        Me.lblConnecting.Text = "Connecting ..."
        Me.lblConnecting.Visible = False
        '
        'txtReleaseID
        '
        Me.txtReleaseID.Location = New System.Drawing.Point(648, 81)
        Me.txtReleaseID.Name = "txtReleaseID"
        Me.txtReleaseID.Size = New System.Drawing.Size(90, 20)
        Me.txtReleaseID.TabIndex = 13
        '
        'lblReleaseID
        '
        Me.lblReleaseID.AutoSize = True
        Me.lblReleaseID.Location = New System.Drawing.Point(586, 84)
        Me.lblReleaseID.Name = "lblReleaseID"
        Me.lblReleaseID.Size = New System.Drawing.Size(60, 13)
        Me.lblReleaseID.TabIndex = 12
        Me.lblReleaseID.Text = "Release ID"
        '
        'txtBuildNumber
        '
        Me.txtBuildNumber.Location = New System.Drawing.Point(514, 81)
        Me.txtBuildNumber.Name = "txtBuildNumber"
        Me.txtBuildNumber.Size = New System.Drawing.Size(68, 20)
        Me.txtBuildNumber.TabIndex = 11
        '
        'lblBuildNumber
        '
        Me.lblBuildNumber.AutoSize = True
        Me.lblBuildNumber.Location = New System.Drawing.Point(442, 84)
        Me.lblBuildNumber.Name = "lblBuildNumber"
        Me.lblBuildNumber.Size = New System.Drawing.Size(70, 13)
        Me.lblBuildNumber.TabIndex = 10
        Me.lblBuildNumber.Text = "Build Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label7.Location = New System.Drawing.Point(10, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(201, 26)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Configuration Utility"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Image = Global.SNMPTroubleShooter.My.Resources.Resources.SNMP_Informant_logo_ani
        Me.PictureBox1.Location = New System.Drawing.Point(7, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(204, 73)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(245, 44)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 2
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'txtSNMPInformantInstalled
        '
        Me.txtSNMPInformantInstalled.BackColor = System.Drawing.Color.White
        Me.txtSNMPInformantInstalled.Location = New System.Drawing.Point(609, 46)
        Me.txtSNMPInformantInstalled.Name = "txtSNMPInformantInstalled"
        Me.txtSNMPInformantInstalled.Size = New System.Drawing.Size(129, 20)
        Me.txtSNMPInformantInstalled.TabIndex = 5
        '
        'lblSNMPInformantInstalled
        '
        Me.lblSNMPInformantInstalled.AutoSize = True
        Me.lblSNMPInformantInstalled.Location = New System.Drawing.Point(470, 49)
        Me.lblSNMPInformantInstalled.Name = "lblSNMPInformantInstalled"
        Me.lblSNMPInformantInstalled.Size = New System.Drawing.Size(133, 13)
        Me.lblSNMPInformantInstalled.TabIndex = 6
        Me.lblSNMPInformantInstalled.Text = "SNMP Informant Installed?"
        '
        'txtSNMPServiceDetected
        '
        Me.txtSNMPServiceDetected.Location = New System.Drawing.Point(609, 12)
        Me.txtSNMPServiceDetected.Name = "txtSNMPServiceDetected"
        Me.txtSNMPServiceDetected.Size = New System.Drawing.Size(129, 20)
        Me.txtSNMPServiceDetected.TabIndex = 3
        '
        'lblSNMPServiceDetected
        '
        Me.lblSNMPServiceDetected.AutoSize = True
        Me.lblSNMPServiceDetected.Location = New System.Drawing.Point(470, 15)
        Me.lblSNMPServiceDetected.Name = "lblSNMPServiceDetected"
        Me.lblSNMPServiceDetected.Size = New System.Drawing.Size(110, 13)
        Me.lblSNMPServiceDetected.TabIndex = 4
        Me.lblSNMPServiceDetected.Text = "SNMP Service Status"
        '
        'txtOSVersion
        '
        Me.txtOSVersion.Location = New System.Drawing.Point(245, 81)
        Me.txtOSVersion.Name = "txtOSVersion"
        Me.txtOSVersion.Size = New System.Drawing.Size(191, 20)
        Me.txtOSVersion.TabIndex = 4
        '
        'lblOSVersion
        '
        Me.lblOSVersion.AutoSize = True
        Me.lblOSVersion.Location = New System.Drawing.Point(216, 84)
        Me.lblOSVersion.Name = "lblOSVersion"
        Me.lblOSVersion.Size = New System.Drawing.Size(22, 13)
        Me.lblOSVersion.TabIndex = 2
        Me.lblOSVersion.Text = "OS"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(331, 12)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(121, 20)
        Me.txtComputerName.TabIndex = 1
        '
        'lblComputerName
        '
        Me.lblComputerName.AutoSize = True
        Me.lblComputerName.Location = New System.Drawing.Point(242, 15)
        Me.lblComputerName.Name = "lblComputerName"
        Me.lblComputerName.Size = New System.Drawing.Size(83, 13)
        Me.lblComputerName.TabIndex = 0
        Me.lblComputerName.Text = "Computer Name"
        '
        'tabConfiguration
        '
        Me.tabConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabConfiguration.Controls.Add(Me.InstallInformation)
        Me.tabConfiguration.Controls.Add(Me.Configuration)
        Me.tabConfiguration.Enabled = False
        Me.tabConfiguration.Location = New System.Drawing.Point(12, 157)
        Me.tabConfiguration.Name = "tabConfiguration"
        Me.tabConfiguration.SelectedIndex = 0
        Me.tabConfiguration.Size = New System.Drawing.Size(760, 379)
        Me.tabConfiguration.TabIndex = 6
        '
        'InstallInformation
        '
        Me.InstallInformation.AutoScroll = True
        Me.InstallInformation.Controls.Add(Me.Label5)
        Me.InstallInformation.Controls.Add(Me.txtExampleproduct)
        Me.InstallInformation.Controls.Add(Me.lblLine)
        Me.InstallInformation.Controls.Add(Me.txtExampleDebugMode)
        Me.InstallInformation.Controls.Add(Me.txtExampleShippingVersion)
        Me.InstallInformation.Controls.Add(Me.txtExampleInstallVersion)
        Me.InstallInformation.Controls.Add(Me.txtExampleInstallDate)
        Me.InstallInformation.Controls.Add(Me.txtExampleSerialNumber)
        Me.InstallInformation.Controls.Add(Me.lblHeaderDebugMode)
        Me.InstallInformation.Controls.Add(Me.lblHeaderShippingVersion)
        Me.InstallInformation.Controls.Add(Me.lblHeaderInstallVersion)
        Me.InstallInformation.Controls.Add(Me.lblHeaderInstallDate)
        Me.InstallInformation.Controls.Add(Me.lblHeaderSerialNumber)
        Me.InstallInformation.Controls.Add(Me.lblHeaderProduct)
        Me.InstallInformation.Location = New System.Drawing.Point(4, 22)
        Me.InstallInformation.Name = "InstallInformation"
        Me.InstallInformation.Padding = New System.Windows.Forms.Padding(3)
        Me.InstallInformation.Size = New System.Drawing.Size(752, 353)
        Me.InstallInformation.TabIndex = 0
        Me.InstallInformation.Text = "Installation Information"
        Me.InstallInformation.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(47, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(645, 24)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "Do not delete the above txt boxes they control the auto generated txt boxes. "
        Me.Label5.Visible = False
        '
        'txtExampleproduct
        '
        Me.txtExampleproduct.Location = New System.Drawing.Point(26, 56)
        Me.txtExampleproduct.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleproduct.Name = "txtExampleproduct"
        Me.txtExampleproduct.Size = New System.Drawing.Size(100, 20)
        Me.txtExampleproduct.TabIndex = 61
        Me.txtExampleproduct.Visible = False
        '
        'lblLine
        '
        Me.lblLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine.Location = New System.Drawing.Point(14, 43)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(720, 2)
        Me.lblLine.TabIndex = 60
        '
        'txtExampleDebugMode
        '
        Me.txtExampleDebugMode.BackColor = System.Drawing.SystemColors.Window
        Me.txtExampleDebugMode.Location = New System.Drawing.Point(649, 56)
        Me.txtExampleDebugMode.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleDebugMode.Name = "txtExampleDebugMode"
        Me.txtExampleDebugMode.Size = New System.Drawing.Size(80, 20)
        Me.txtExampleDebugMode.TabIndex = 11
        Me.txtExampleDebugMode.Visible = False
        '
        'txtExampleShippingVersion
        '
        Me.txtExampleShippingVersion.BackColor = System.Drawing.SystemColors.Window
        Me.txtExampleShippingVersion.Location = New System.Drawing.Point(536, 56)
        Me.txtExampleShippingVersion.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleShippingVersion.Name = "txtExampleShippingVersion"
        Me.txtExampleShippingVersion.Size = New System.Drawing.Size(100, 20)
        Me.txtExampleShippingVersion.TabIndex = 10
        Me.txtExampleShippingVersion.Visible = False
        '
        'txtExampleInstallVersion
        '
        Me.txtExampleInstallVersion.Location = New System.Drawing.Point(454, 56)
        Me.txtExampleInstallVersion.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleInstallVersion.Name = "txtExampleInstallVersion"
        Me.txtExampleInstallVersion.Size = New System.Drawing.Size(69, 20)
        Me.txtExampleInstallVersion.TabIndex = 9
        Me.txtExampleInstallVersion.Visible = False
        '
        'txtExampleInstallDate
        '
        Me.txtExampleInstallDate.Location = New System.Drawing.Point(341, 56)
        Me.txtExampleInstallDate.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleInstallDate.Name = "txtExampleInstallDate"
        Me.txtExampleInstallDate.Size = New System.Drawing.Size(100, 20)
        Me.txtExampleInstallDate.TabIndex = 8
        Me.txtExampleInstallDate.Visible = False
        '
        'txtExampleSerialNumber
        '
        Me.txtExampleSerialNumber.Location = New System.Drawing.Point(139, 56)
        Me.txtExampleSerialNumber.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtExampleSerialNumber.Name = "txtExampleSerialNumber"
        Me.txtExampleSerialNumber.Size = New System.Drawing.Size(189, 20)
        Me.txtExampleSerialNumber.TabIndex = 7
        Me.txtExampleSerialNumber.Visible = False
        '
        'lblHeaderDebugMode
        '
        Me.lblHeaderDebugMode.AutoSize = True
        Me.lblHeaderDebugMode.Location = New System.Drawing.Point(646, 23)
        Me.lblHeaderDebugMode.Name = "lblHeaderDebugMode"
        Me.lblHeaderDebugMode.Size = New System.Drawing.Size(69, 13)
        Me.lblHeaderDebugMode.TabIndex = 5
        Me.lblHeaderDebugMode.Text = "Debug Mode"
        '
        'lblHeaderShippingVersion
        '
        Me.lblHeaderShippingVersion.AutoSize = True
        Me.lblHeaderShippingVersion.Location = New System.Drawing.Point(533, 23)
        Me.lblHeaderShippingVersion.Name = "lblHeaderShippingVersion"
        Me.lblHeaderShippingVersion.Size = New System.Drawing.Size(86, 13)
        Me.lblHeaderShippingVersion.TabIndex = 4
        Me.lblHeaderShippingVersion.Text = "Shipping Version"
        '
        'lblHeaderInstallVersion
        '
        Me.lblHeaderInstallVersion.AutoSize = True
        Me.lblHeaderInstallVersion.Location = New System.Drawing.Point(451, 23)
        Me.lblHeaderInstallVersion.Name = "lblHeaderInstallVersion"
        Me.lblHeaderInstallVersion.Size = New System.Drawing.Size(72, 13)
        Me.lblHeaderInstallVersion.TabIndex = 3
        Me.lblHeaderInstallVersion.Text = "Install Version"
        '
        'lblHeaderInstallDate
        '
        Me.lblHeaderInstallDate.AutoSize = True
        Me.lblHeaderInstallDate.Location = New System.Drawing.Point(338, 23)
        Me.lblHeaderInstallDate.Name = "lblHeaderInstallDate"
        Me.lblHeaderInstallDate.Size = New System.Drawing.Size(60, 13)
        Me.lblHeaderInstallDate.TabIndex = 2
        Me.lblHeaderInstallDate.Text = "Install Date"
        '
        'lblHeaderSerialNumber
        '
        Me.lblHeaderSerialNumber.AutoSize = True
        Me.lblHeaderSerialNumber.Location = New System.Drawing.Point(136, 23)
        Me.lblHeaderSerialNumber.Name = "lblHeaderSerialNumber"
        Me.lblHeaderSerialNumber.Size = New System.Drawing.Size(73, 13)
        Me.lblHeaderSerialNumber.TabIndex = 1
        Me.lblHeaderSerialNumber.Text = "Serial Number"
        '
        'lblHeaderProduct
        '
        Me.lblHeaderProduct.AutoSize = True
        Me.lblHeaderProduct.Location = New System.Drawing.Point(23, 23)
        Me.lblHeaderProduct.Name = "lblHeaderProduct"
        Me.lblHeaderProduct.Size = New System.Drawing.Size(44, 13)
        Me.lblHeaderProduct.TabIndex = 0
        Me.lblHeaderProduct.Text = "Product"
        '
        'Configuration
        '
        Me.Configuration.Controls.Add(Me.btnOpenLogDirectory)
        Me.Configuration.Controls.Add(Me.btnReadSettingsGuide)
        Me.Configuration.Controls.Add(Me.lblStatus)
        Me.Configuration.Controls.Add(Me.txtConfigValue12)
        Me.Configuration.Controls.Add(Me.lblConfigValue12)
        Me.Configuration.Controls.Add(Me.txtConfigValue11)
        Me.Configuration.Controls.Add(Me.lblConfigValue11)
        Me.Configuration.Controls.Add(Me.txtConfigValue10)
        Me.Configuration.Controls.Add(Me.txtConfigValue9)
        Me.Configuration.Controls.Add(Me.txtConfigValue8)
        Me.Configuration.Controls.Add(Me.txtConfigValue6)
        Me.Configuration.Controls.Add(Me.txtConfigValue4)
        Me.Configuration.Controls.Add(Me.txtConfigValue2)
        Me.Configuration.Controls.Add(Me.txtConfigValue7)
        Me.Configuration.Controls.Add(Me.txtConfigValue5)
        Me.Configuration.Controls.Add(Me.txtConfigValue3)
        Me.Configuration.Controls.Add(Me.lblConfigValue10)
        Me.Configuration.Controls.Add(Me.lblConfigValue9)
        Me.Configuration.Controls.Add(Me.txtConfigValue1)
        Me.Configuration.Controls.Add(Me.lblConfigValue8)
        Me.Configuration.Controls.Add(Me.lblConfigValue7)
        Me.Configuration.Controls.Add(Me.lblConfigValue6)
        Me.Configuration.Controls.Add(Me.lblConfigValue5)
        Me.Configuration.Controls.Add(Me.lblConfigValue4)
        Me.Configuration.Controls.Add(Me.lblConfigValue3)
        Me.Configuration.Controls.Add(Me.lblConfigValue2)
        Me.Configuration.Controls.Add(Me.lblConfigValue1)
        Me.Configuration.Controls.Add(Me.btnSaveRestartService)
        Me.Configuration.Controls.Add(Me.Label4)
        Me.Configuration.Controls.Add(Me.btnToggleDebugMode)
        Me.Configuration.Controls.Add(Me.txtConfigDebugMode)
        Me.Configuration.Controls.Add(Me.lblConfigDebugMode)
        Me.Configuration.Controls.Add(Me.cboInformantProvider)
        Me.Configuration.Controls.Add(Me.lblSelectSNMPInformantProvider)
        Me.Configuration.Controls.Add(Me.lblConfigDivider)
        Me.Configuration.Controls.Add(Me.Label2)
        Me.Configuration.Location = New System.Drawing.Point(4, 22)
        Me.Configuration.Name = "Configuration"
        Me.Configuration.Padding = New System.Windows.Forms.Padding(3)
        Me.Configuration.Size = New System.Drawing.Size(752, 353)
        Me.Configuration.TabIndex = 1
        Me.Configuration.Text = "Configuration"
        Me.Configuration.UseVisualStyleBackColor = True
        '
        'btnOpenLogDirectory
        '
        Me.btnOpenLogDirectory.Enabled = False
        Me.btnOpenLogDirectory.Location = New System.Drawing.Point(246, 320)
        Me.btnOpenLogDirectory.Name = "btnOpenLogDirectory"
        Me.btnOpenLogDirectory.Size = New System.Drawing.Size(131, 23)
        Me.btnOpenLogDirectory.TabIndex = 102
        Me.btnOpenLogDirectory.Text = "Open Provider Directory"
        Me.btnOpenLogDirectory.UseVisualStyleBackColor = True
        '
        'btnReadSettingsGuide
        '
        Me.btnReadSettingsGuide.Location = New System.Drawing.Point(25, 320)
        Me.btnReadSettingsGuide.Name = "btnReadSettingsGuide"
        Me.btnReadSettingsGuide.Size = New System.Drawing.Size(124, 23)
        Me.btnReadSettingsGuide.TabIndex = 101
        Me.btnReadSettingsGuide.Text = "Read Settings Guide"
        Me.btnReadSettingsGuide.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(620, 326)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(39, 13)
        Me.lblStatus.TabIndex = 100
        Me.lblStatus.Text = "Label3"
        Me.lblStatus.Visible = False
        '
        'txtConfigValue12
        '
        Me.txtConfigValue12.Location = New System.Drawing.Point(521, 274)
        Me.txtConfigValue12.Name = "txtConfigValue12"
        Me.txtConfigValue12.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue12.TabIndex = 21
        Me.txtConfigValue12.Visible = False
        '
        'lblConfigValue12
        '
        Me.lblConfigValue12.AutoSize = True
        Me.lblConfigValue12.Location = New System.Drawing.Point(391, 277)
        Me.lblConfigValue12.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue12.Name = "lblConfigValue12"
        Me.lblConfigValue12.Size = New System.Drawing.Size(114, 13)
        Me.lblConfigValue12.TabIndex = 99
        Me.lblConfigValue12.Text = "Configuration Value 12"
        Me.lblConfigValue12.Visible = False
        '
        'txtConfigValue11
        '
        Me.txtConfigValue11.Location = New System.Drawing.Point(154, 274)
        Me.txtConfigValue11.Name = "txtConfigValue11"
        Me.txtConfigValue11.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue11.TabIndex = 20
        Me.txtConfigValue11.Visible = False
        '
        'lblConfigValue11
        '
        Me.lblConfigValue11.AutoSize = True
        Me.lblConfigValue11.Location = New System.Drawing.Point(22, 277)
        Me.lblConfigValue11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue11.Name = "lblConfigValue11"
        Me.lblConfigValue11.Size = New System.Drawing.Size(114, 13)
        Me.lblConfigValue11.TabIndex = 97
        Me.lblConfigValue11.Text = "Configuration Value 11"
        Me.lblConfigValue11.Visible = False
        '
        'txtConfigValue10
        '
        Me.txtConfigValue10.Location = New System.Drawing.Point(521, 236)
        Me.txtConfigValue10.Name = "txtConfigValue10"
        Me.txtConfigValue10.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue10.TabIndex = 19
        Me.txtConfigValue10.Visible = False
        '
        'txtConfigValue9
        '
        Me.txtConfigValue9.Location = New System.Drawing.Point(154, 236)
        Me.txtConfigValue9.Name = "txtConfigValue9"
        Me.txtConfigValue9.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue9.TabIndex = 18
        Me.txtConfigValue9.Visible = False
        '
        'txtConfigValue8
        '
        Me.txtConfigValue8.Location = New System.Drawing.Point(521, 198)
        Me.txtConfigValue8.Name = "txtConfigValue8"
        Me.txtConfigValue8.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue8.TabIndex = 17
        Me.txtConfigValue8.Visible = False
        '
        'txtConfigValue6
        '
        Me.txtConfigValue6.Location = New System.Drawing.Point(521, 160)
        Me.txtConfigValue6.Name = "txtConfigValue6"
        Me.txtConfigValue6.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue6.TabIndex = 15
        Me.txtConfigValue6.Visible = False
        '
        'txtConfigValue4
        '
        Me.txtConfigValue4.Location = New System.Drawing.Point(521, 122)
        Me.txtConfigValue4.Name = "txtConfigValue4"
        Me.txtConfigValue4.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue4.TabIndex = 13
        Me.txtConfigValue4.Visible = False
        '
        'txtConfigValue2
        '
        Me.txtConfigValue2.Location = New System.Drawing.Point(521, 84)
        Me.txtConfigValue2.Name = "txtConfigValue2"
        Me.txtConfigValue2.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue2.TabIndex = 11
        Me.txtConfigValue2.Visible = False
        '
        'txtConfigValue7
        '
        Me.txtConfigValue7.Location = New System.Drawing.Point(154, 198)
        Me.txtConfigValue7.Name = "txtConfigValue7"
        Me.txtConfigValue7.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue7.TabIndex = 16
        Me.txtConfigValue7.Visible = False
        '
        'txtConfigValue5
        '
        Me.txtConfigValue5.Location = New System.Drawing.Point(154, 160)
        Me.txtConfigValue5.Name = "txtConfigValue5"
        Me.txtConfigValue5.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue5.TabIndex = 14
        Me.txtConfigValue5.Visible = False
        '
        'txtConfigValue3
        '
        Me.txtConfigValue3.Location = New System.Drawing.Point(154, 122)
        Me.txtConfigValue3.Name = "txtConfigValue3"
        Me.txtConfigValue3.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue3.TabIndex = 12
        Me.txtConfigValue3.Visible = False
        '
        'lblConfigValue10
        '
        Me.lblConfigValue10.AutoSize = True
        Me.lblConfigValue10.Location = New System.Drawing.Point(391, 239)
        Me.lblConfigValue10.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue10.Name = "lblConfigValue10"
        Me.lblConfigValue10.Size = New System.Drawing.Size(114, 13)
        Me.lblConfigValue10.TabIndex = 87
        Me.lblConfigValue10.Text = "Configuration Value 10"
        Me.lblConfigValue10.Visible = False
        '
        'lblConfigValue9
        '
        Me.lblConfigValue9.AutoSize = True
        Me.lblConfigValue9.Location = New System.Drawing.Point(22, 239)
        Me.lblConfigValue9.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue9.Name = "lblConfigValue9"
        Me.lblConfigValue9.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue9.TabIndex = 86
        Me.lblConfigValue9.Text = "Configuration Value 9"
        Me.lblConfigValue9.Visible = False
        '
        'txtConfigValue1
        '
        Me.txtConfigValue1.Location = New System.Drawing.Point(154, 84)
        Me.txtConfigValue1.Name = "txtConfigValue1"
        Me.txtConfigValue1.Size = New System.Drawing.Size(202, 20)
        Me.txtConfigValue1.TabIndex = 10
        Me.txtConfigValue1.Visible = False
        '
        'lblConfigValue8
        '
        Me.lblConfigValue8.AutoSize = True
        Me.lblConfigValue8.Location = New System.Drawing.Point(391, 201)
        Me.lblConfigValue8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue8.Name = "lblConfigValue8"
        Me.lblConfigValue8.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue8.TabIndex = 84
        Me.lblConfigValue8.Text = "Configuration Value 8"
        Me.lblConfigValue8.Visible = False
        '
        'lblConfigValue7
        '
        Me.lblConfigValue7.AutoSize = True
        Me.lblConfigValue7.Location = New System.Drawing.Point(22, 201)
        Me.lblConfigValue7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue7.Name = "lblConfigValue7"
        Me.lblConfigValue7.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue7.TabIndex = 82
        Me.lblConfigValue7.Text = "Configuration Value 7"
        Me.lblConfigValue7.Visible = False
        '
        'lblConfigValue6
        '
        Me.lblConfigValue6.AutoSize = True
        Me.lblConfigValue6.Location = New System.Drawing.Point(391, 163)
        Me.lblConfigValue6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue6.Name = "lblConfigValue6"
        Me.lblConfigValue6.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue6.TabIndex = 80
        Me.lblConfigValue6.Text = "Configuration Value 6"
        Me.lblConfigValue6.Visible = False
        '
        'lblConfigValue5
        '
        Me.lblConfigValue5.AutoSize = True
        Me.lblConfigValue5.Location = New System.Drawing.Point(22, 163)
        Me.lblConfigValue5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue5.Name = "lblConfigValue5"
        Me.lblConfigValue5.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue5.TabIndex = 78
        Me.lblConfigValue5.Text = "Configuration Value 5"
        Me.lblConfigValue5.Visible = False
        '
        'lblConfigValue4
        '
        Me.lblConfigValue4.AutoSize = True
        Me.lblConfigValue4.Location = New System.Drawing.Point(391, 125)
        Me.lblConfigValue4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue4.Name = "lblConfigValue4"
        Me.lblConfigValue4.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue4.TabIndex = 76
        Me.lblConfigValue4.Text = "Configuration Value 4"
        Me.lblConfigValue4.Visible = False
        '
        'lblConfigValue3
        '
        Me.lblConfigValue3.AutoSize = True
        Me.lblConfigValue3.Location = New System.Drawing.Point(22, 125)
        Me.lblConfigValue3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue3.Name = "lblConfigValue3"
        Me.lblConfigValue3.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue3.TabIndex = 74
        Me.lblConfigValue3.Text = "Configuration Value 3"
        Me.lblConfigValue3.Visible = False
        '
        'lblConfigValue2
        '
        Me.lblConfigValue2.AutoSize = True
        Me.lblConfigValue2.Location = New System.Drawing.Point(391, 87)
        Me.lblConfigValue2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue2.Name = "lblConfigValue2"
        Me.lblConfigValue2.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue2.TabIndex = 72
        Me.lblConfigValue2.Text = "Configuration Value 2"
        Me.lblConfigValue2.Visible = False
        '
        'lblConfigValue1
        '
        Me.lblConfigValue1.AutoSize = True
        Me.lblConfigValue1.Location = New System.Drawing.Point(22, 87)
        Me.lblConfigValue1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblConfigValue1.Name = "lblConfigValue1"
        Me.lblConfigValue1.Size = New System.Drawing.Size(108, 13)
        Me.lblConfigValue1.TabIndex = 70
        Me.lblConfigValue1.Text = "Configuration Value 1"
        Me.lblConfigValue1.Visible = False
        '
        'btnSaveRestartService
        '
        Me.btnSaveRestartService.Enabled = False
        Me.btnSaveRestartService.Location = New System.Drawing.Point(460, 321)
        Me.btnSaveRestartService.Name = "btnSaveRestartService"
        Me.btnSaveRestartService.Size = New System.Drawing.Size(150, 23)
        Me.btnSaveRestartService.TabIndex = 22
        Me.btnSaveRestartService.Text = "Save and Restart Service"
        Me.btnSaveRestartService.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(12, 311)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(720, 2)
        Me.Label4.TabIndex = 68
        '
        'btnToggleDebugMode
        '
        Me.btnToggleDebugMode.Location = New System.Drawing.Point(641, 33)
        Me.btnToggleDebugMode.Name = "btnToggleDebugMode"
        Me.btnToggleDebugMode.Size = New System.Drawing.Size(75, 23)
        Me.btnToggleDebugMode.TabIndex = 9
        Me.btnToggleDebugMode.Text = "Toggle"
        Me.btnToggleDebugMode.UseVisualStyleBackColor = True
        '
        'txtConfigDebugMode
        '
        Me.txtConfigDebugMode.Location = New System.Drawing.Point(502, 35)
        Me.txtConfigDebugMode.Margin = New System.Windows.Forms.Padding(3, 6, 10, 6)
        Me.txtConfigDebugMode.Name = "txtConfigDebugMode"
        Me.txtConfigDebugMode.ReadOnly = True
        Me.txtConfigDebugMode.Size = New System.Drawing.Size(80, 20)
        Me.txtConfigDebugMode.TabIndex = 8
        '
        'lblConfigDebugMode
        '
        Me.lblConfigDebugMode.AutoSize = True
        Me.lblConfigDebugMode.Location = New System.Drawing.Point(427, 38)
        Me.lblConfigDebugMode.Name = "lblConfigDebugMode"
        Me.lblConfigDebugMode.Size = New System.Drawing.Size(69, 13)
        Me.lblConfigDebugMode.TabIndex = 65
        Me.lblConfigDebugMode.Text = "Debug Mode"
        '
        'cboInformantProvider
        '
        Me.cboInformantProvider.FormattingEnabled = True
        Me.cboInformantProvider.Location = New System.Drawing.Point(204, 35)
        Me.cboInformantProvider.Name = "cboInformantProvider"
        Me.cboInformantProvider.Size = New System.Drawing.Size(121, 21)
        Me.cboInformantProvider.TabIndex = 7
        '
        'lblSelectSNMPInformantProvider
        '
        Me.lblSelectSNMPInformantProvider.AutoSize = True
        Me.lblSelectSNMPInformantProvider.Location = New System.Drawing.Point(22, 38)
        Me.lblSelectSNMPInformantProvider.Name = "lblSelectSNMPInformantProvider"
        Me.lblSelectSNMPInformantProvider.Size = New System.Drawing.Size(160, 13)
        Me.lblSelectSNMPInformantProvider.TabIndex = 63
        Me.lblSelectSNMPInformantProvider.Text = "Select SNMP Informant Provider"
        '
        'lblConfigDivider
        '
        Me.lblConfigDivider.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConfigDivider.Location = New System.Drawing.Point(12, 69)
        Me.lblConfigDivider.Name = "lblConfigDivider"
        Me.lblConfigDivider.Size = New System.Drawing.Size(720, 2)
        Me.lblConfigDivider.TabIndex = 62
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 2)
        Me.Label2.TabIndex = 61
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 580)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 16)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Copyright © 2017 - Northwind Tools, inc."
        '
        'lblAbout
        '
        Me.lblAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblAbout.ForeColor = System.Drawing.Color.Blue
        Me.lblAbout.Location = New System.Drawing.Point(729, 580)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(43, 16)
        Me.lblAbout.TabIndex = 63
        Me.lblAbout.Text = "About"
        '
        'btnOpenDownloadSite
        '
        Me.btnOpenDownloadSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOpenDownloadSite.Location = New System.Drawing.Point(12, 543)
        Me.btnOpenDownloadSite.Name = "btnOpenDownloadSite"
        Me.btnOpenDownloadSite.Size = New System.Drawing.Size(130, 23)
        Me.btnOpenDownloadSite.TabIndex = 63
        Me.btnOpenDownloadSite.Text = "Open Downloads Site"
        Me.btnOpenDownloadSite.UseVisualStyleBackColor = True
        '
        'btnReadInstallationandConfigurationGuide
        '
        Me.btnReadInstallationandConfigurationGuide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReadInstallationandConfigurationGuide.Location = New System.Drawing.Point(178, 543)
        Me.btnReadInstallationandConfigurationGuide.Name = "btnReadInstallationandConfigurationGuide"
        Me.btnReadInstallationandConfigurationGuide.Size = New System.Drawing.Size(215, 23)
        Me.btnReadInstallationandConfigurationGuide.TabIndex = 64
        Me.btnReadInstallationandConfigurationGuide.Text = "Read Installation and Configuration Guide"
        Me.btnReadInstallationandConfigurationGuide.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(753, 2)
        Me.Label1.TabIndex = 61
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(12, 572)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(752, 2)
        Me.Label6.TabIndex = 66
        '
        'Form1
        '
        Me.AcceptButton = Me.btnConnect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 603)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnReadInstallationandConfigurationGuide)
        Me.Controls.Add(Me.lblAbout)
        Me.Controls.Add(Me.btnOpenDownloadSite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tabConfiguration)
        Me.Controls.Add(Me.pnlComputerInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "SNMP Informant Configuration Utility"
        Me.pnlComputerInfo.ResumeLayout(False)
        Me.pnlComputerInfo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConfiguration.ResumeLayout(False)
        Me.InstallInformation.ResumeLayout(False)
        Me.InstallInformation.PerformLayout()
        Me.Configuration.ResumeLayout(False)
        Me.Configuration.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlComputerInfo As Panel
    Friend WithEvents txtSNMPInformantInstalled As TextBox
    Friend WithEvents lblSNMPInformantInstalled As Label
    Friend WithEvents txtSNMPServiceDetected As TextBox
    Friend WithEvents lblSNMPServiceDetected As Label
    Friend WithEvents txtOSVersion As TextBox
    Friend WithEvents lblOSVersion As Label
    Friend WithEvents txtComputerName As TextBox
    Friend WithEvents lblComputerName As Label
    Friend WithEvents btnConnect As Button
    Friend WithEvents tabConfiguration As TabControl
    Friend WithEvents InstallInformation As TabPage
    Friend WithEvents txtExampleShippingVersion As TextBox
    Friend WithEvents txtExampleInstallVersion As TextBox
    Friend WithEvents txtExampleInstallDate As TextBox
    Friend WithEvents txtExampleSerialNumber As TextBox
    Friend WithEvents lblHeaderDebugMode As Label
    Friend WithEvents lblHeaderShippingVersion As Label
    Friend WithEvents lblHeaderInstallVersion As Label
    Friend WithEvents lblHeaderInstallDate As Label
    Friend WithEvents lblHeaderSerialNumber As Label
    Friend WithEvents lblHeaderProduct As Label
    Friend WithEvents Configuration As TabPage
    Friend WithEvents lblLine As Label
    Friend WithEvents txtExampleDebugMode As TextBox
    Friend WithEvents lblConfigValue8 As Label
    Friend WithEvents lblConfigValue7 As Label
    Friend WithEvents lblConfigValue6 As Label
    Friend WithEvents lblConfigValue5 As Label
    Friend WithEvents lblConfigValue4 As Label
    Friend WithEvents lblConfigValue3 As Label
    Friend WithEvents lblConfigValue2 As Label
    Friend WithEvents lblConfigValue1 As Label
    Friend WithEvents btnSaveRestartService As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents btnToggleDebugMode As Button
    Friend WithEvents txtConfigDebugMode As TextBox
    Friend WithEvents lblConfigDebugMode As Label
    Friend WithEvents cboInformantProvider As ComboBox
    Friend WithEvents lblSelectSNMPInformantProvider As Label
    Friend WithEvents lblConfigDivider As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtExampleproduct As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtConfigValue1 As TextBox
    Friend WithEvents txtConfigValue10 As TextBox
    Friend WithEvents txtConfigValue9 As TextBox
    Friend WithEvents txtConfigValue8 As TextBox
    Friend WithEvents txtConfigValue6 As TextBox
    Friend WithEvents txtConfigValue4 As TextBox
    Friend WithEvents txtConfigValue2 As TextBox
    Friend WithEvents txtConfigValue7 As TextBox
    Friend WithEvents txtConfigValue5 As TextBox
    Friend WithEvents txtConfigValue3 As TextBox
    Friend WithEvents lblConfigValue10 As Label
    Friend WithEvents lblConfigValue9 As Label
    Friend WithEvents txtConfigValue12 As TextBox
    Friend WithEvents lblConfigValue12 As Label
    Friend WithEvents txtConfigValue11 As TextBox
    Friend WithEvents lblConfigValue11 As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtReleaseID As TextBox
    Friend WithEvents lblReleaseID As Label
    Friend WithEvents txtBuildNumber As TextBox
    Friend WithEvents lblBuildNumber As Label
    Friend WithEvents lblAbout As Label
    Friend WithEvents btnOpenDownloadSite As Button
    Friend WithEvents btnReadInstallationandConfigurationGuide As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btnReadSettingsGuide As Button
    Friend WithEvents btnOpenLogDirectory As Button
    Friend WithEvents lblConnecting As Label
End Class
