''' <summary>
''' About box that fills the {Version} placeholder in lblVersion with the product version and opens
''' two web sites from its link labels, ignoring any failure to launch them.
''' </summary>
Public Class frmAbout
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the label text has no {Version} token, Replace leaves it unchanged.
        lblVersion.Text = lblVersion.Text.Replace("{Version}", Application.ProductVersion)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://www.netprobe.example")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.northwind-labs.example")
        Catch ex As Exception

        End Try
    End Sub
End Class
