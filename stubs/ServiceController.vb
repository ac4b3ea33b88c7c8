' Stand-in for the Service Control Manager of a remote Windows computer, which Mono cannot reach;
' compiled only off Windows. ModMain's ServiceProcess names bind here before the framework's. A
' computer's services are the subkeys of SYSTEM\CurrentControlSet\Services in its registry, reached
' through the registry stand-in, and each one's state is kept in its Status value.
Namespace ServiceProcess

    Friend Enum ServiceControllerStatus
        Stopped = 1
        Running = 4
    End Enum

    Friend Class ServiceController
        Implements IDisposable

        Private Const ServicesKey As String = "SYSTEM\CurrentControlSet\Services"
        Private cachedStatus As ServiceControllerStatus?

        Public Property MachineName As String = "."
        Public Property ServiceName As String = ""

        Public Shared Function GetServices(machineName As String) As ServiceController()
            Return OpenServices(machineName).GetSubKeyNames().Select(Function(name) New ServiceController With {.MachineName = machineName, .ServiceName = name}).ToArray()
        End Function

        ''' <summary>
        ''' Read once, and again after Refresh.
        ''' </summary>
        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                If Not cachedStatus.HasValue Then
                    Dim state = OpenServices(MachineName).OpenSubKey(ServiceName).GetValue("Status")
                    cachedStatus = CType([Enum].Parse(GetType(ServiceControllerStatus), state), ServiceControllerStatus)
                End If
                Return cachedStatus.Value
            End Get
        End Property

        Public Sub Refresh()
            cachedStatus = Nothing
        End Sub

        Public Sub [Stop]()
            SetStatus(ServiceControllerStatus.Stopped)
        End Sub

        Public Sub Start()
            SetStatus(ServiceControllerStatus.Running)
        End Sub

        Private Sub SetStatus(state As ServiceControllerStatus)
            OpenServices(MachineName).OpenSubKey(ServiceName, True).SetValue("Status", state.ToString, Microsoft.Win32.RegistryValueKind.String)
        End Sub

        Private Shared Function OpenServices(machineName As String) As Microsoft.Win32.RegistryKey
            Return Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, machineName, Microsoft.Win32.RegistryView.Registry64).OpenSubKey(ServicesKey)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
