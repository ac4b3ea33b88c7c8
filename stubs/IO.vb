' Stand-in for the administrative share (\\COMPUTER\C$) of a remote Windows computer, which Mono
' cannot open; compiled only off Windows. ModMain's IO names bind here before System.IO's, so the
' two other IO types that the program names only hand on to the framework's. The only computer
' whose share answers is this one: its C: drive is the folder that REMOTE_C_DRIVE names.
Namespace IO

    Friend Class File
        Public Shared Function GetCreationTime(path As String) As Date
            Dim share = "\\" & Environment.MachineName & "\C$\"
            If path.StartsWith(share, StringComparison.OrdinalIgnoreCase) Then
                path = Global.System.IO.Path.Combine(Environment.GetEnvironmentVariable("REMOTE_C_DRIVE"), path.Substring(share.Length).Replace("\", Global.System.IO.Path.DirectorySeparatorChar))
            End If
            Return Global.System.IO.File.GetCreationTime(path)
        End Function
    End Class

    Friend Class IOException
        Inherits Global.System.IO.IOException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Friend Class StreamReader
        Inherits Global.System.IO.StreamReader

        Public Sub New(stream As Global.System.IO.Stream)
            MyBase.New(stream)
        End Sub
    End Class
End Namespace
