' Stand-in for the registry of a remote Windows computer (its Remote Registry service), which Mono
' cannot reach; compiled only off Windows. ModMain's Microsoft.Win32 names bind here before the
' framework's. Every call is handed on to the framework's own registry, which Mono keeps in files
' (MONO_REGISTRY_PATH), and the only computer that answers is this one.
Namespace Microsoft.Win32

    Friend Enum RegistryHive
        LocalMachine = Global.Microsoft.Win32.RegistryHive.LocalMachine
    End Enum

    Friend Enum RegistryView
        Registry64 = Global.Microsoft.Win32.RegistryView.Registry64
    End Enum

    ' Other kinds pass through by their number.
    Friend Enum RegistryValueKind
        [String] = Global.Microsoft.Win32.RegistryValueKind.String
        DWord = Global.Microsoft.Win32.RegistryValueKind.DWord
    End Enum

    Friend Class RegistryKey
        Implements IDisposable

        Private ReadOnly key As Global.Microsoft.Win32.RegistryKey

        Private Sub New(key As Global.Microsoft.Win32.RegistryKey)
            Me.key = key
        End Sub

        Private Shared Function Wrap(key As Global.Microsoft.Win32.RegistryKey) As RegistryKey
            If key Is Nothing Then
                Return Nothing
            End If
            Return New RegistryKey(key)
        End Function

        Public Shared Function OpenBaseKey(hKey As RegistryHive, view As RegistryView) As RegistryKey
            Return Wrap(Global.Microsoft.Win32.RegistryKey.OpenBaseKey(CType(hKey, Global.Microsoft.Win32.RegistryHive), CType(view, Global.Microsoft.Win32.RegistryView)))
        End Function

        ''' <summary>
        ''' Any computer other than this one is unreachable, as Windows reports it.
        ''' </summary>
        Public Shared Function OpenRemoteBaseKey(hKey As RegistryHive, machineName As String, view As RegistryView) As RegistryKey
            If Not String.Equals(machineName, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then
                Throw New IO.IOException("The network path was not found.")
            End If
            Return OpenBaseKey(hKey, view)
        End Function

        Public Function OpenSubKey(name As String, Optional writable As Boolean = False) As RegistryKey
            Return Wrap(key.OpenSubKey(name, writable))
        End Function

        Public Function GetValue(name As String) As Object
            Return key.GetValue(name)
        End Function

        Public Function GetValueNames() As String()
            Return key.GetValueNames()
        End Function

        Public Function GetSubKeyNames() As String()
            Return key.GetSubKeyNames()
        End Function

        Public Function GetValueKind(name As String) As RegistryValueKind
            Return CType(key.GetValueKind(name), RegistryValueKind)
        End Function

        Public Sub SetValue(name As String, value As Object, valueKind As RegistryValueKind)
            key.SetValue(name, value, CType(valueKind, Global.Microsoft.Win32.RegistryValueKind))
        End Sub

        Public Sub DeleteValue(name As String)
            key.DeleteValue(name)
        End Sub

        Public Sub Close()
            key.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            key.Dispose()
        End Sub
    End Class
End Namespace
