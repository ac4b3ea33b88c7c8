Imports File = System.IO.File
Imports Path = System.IO.Path

Public Class InstallationInformationTests
    <Fact>
    Public Sub ARowPerProviderWithItsLicenceVersionsAndDebugMode()
        ' Install Date is the provider file's time, read over the administrative share.
        Dim installed = New Date(2019, 3, 14)
        ' REMOTE_C_DRIVE is the folder behind this computer's C$ share, so this is the provider
        ' file the form reads the date from.
        File.SetLastWriteTime(Path.Combine(Environment.GetEnvironmentVariable("REMOTE_C_DRIVE"), "Program Files", "SNMP Informant", "Exchange", "exchange.dll"), installed)
        Using form = Ui.Connect()
            ' Rebuilt, not added to, each time the tab is selected.
            form.tabConfiguration.SelectedIndex = 1
            form.tabConfiguration.SelectedIndex = 0
            Dim rows = Ui.Rows(form)
            ' Rows keys each row by its first cell, and ToDictionary would throw on a second row
            ' for the same product, so this also proves that the two tab switches did not
            ' duplicate rows.
            Assert.Equal({"exchange", "standard", "storage"}, rows.Keys.OrderBy(Function(product) product))

            Dim standard = rows("standard"), exchange = rows("exchange"), storage = rows("storage")
            ' Cells run product, licence, install date, installed version, shipping version, debug
            ' mode.
            Assert.Equal("No License Required", standard(1).Text)
            Assert.Equal("EXC-20417-5589", exchange(1).Text)
            Assert.Equal(installed.ToString("dd MMM, yyyy"), exchange(2).Text)
            Assert.Equal({"1.6.2", "1.6.2", "False"}, standard.Skip(3).Select(Function(cell) cell.Text))
            Assert.Equal({"2.1.0", "2.2.0", "True"}, exchange.Skip(3).Select(Function(cell) cell.Text))
            Assert.Equal({"1.0.3", "Can't Reach Web", "False"}, storage.Skip(3).Select(Function(cell) cell.Text))

            ' A shipping version that differs from the installed one is highlighted.
            Assert.NotEqual(Color.LightGreen, standard(4).BackColor)
            Assert.Equal(Color.LightGreen, exchange(4).BackColor)
            ' The text Can't Reach Web also differs from the installed version, so it is
            ' highlighted too; Khaki marks debug mode True.
            Assert.Equal(Color.LightGreen, storage(4).BackColor)
            Assert.Equal(Color.Khaki, exchange(5).BackColor)
            Assert.NotEqual(Color.Khaki, standard(5).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub EveryShippingVersionReadsCantReachWebWithoutThePage()
        ' The default proxy is process-wide, so it is saved here and restored in Finally for the
        ' tests that follow.
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            Using form = Ui.Connect()
                Assert.All(Ui.Rows(form).Values, Sub(row) Assert.Equal("Can't Reach Web", row(4).Text))
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub
End Class
