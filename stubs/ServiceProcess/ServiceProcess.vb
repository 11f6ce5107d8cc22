' Stand-in for Windows' service control (System.ServiceProcess), which Mono lacks: put ahead of
' Mono's own with MONO_PATH. The installed services are files in one folder, named by the
' setting STANDIN_SERVICES_DIR, one file a service, holding "Running" or "Stopped".
Public Class ServiceController
    Inherits ComponentModel.Component
    Public ReadOnly Property ServiceName As String

    Public Sub New(name As String)
        ServiceName = name
    End Sub

    Public Shared Function GetServices() As ServiceController()
        IO.Directory.CreateDirectory(ServiceState.Folder)
        Return (From file In IO.Directory.GetFiles(ServiceState.Folder) Select New ServiceController(IO.Path.GetFileName(file))).ToArray()
    End Function

    Public Sub Start()
        Select Case ServiceState.Read(ServiceName)
            Case Nothing : Throw New InvalidOperationException("Service " & ServiceName & " was not found.")
            Case "Running" : Throw New InvalidOperationException("Service " & ServiceName & " is already running.")
        End Select
        ServiceState.Write(ServiceName, "Running")
    End Sub
End Class

Public Module ServiceState
    Public ReadOnly Property Folder As String = If(Environment.GetEnvironmentVariable("STANDIN_SERVICES_DIR"), IO.Path.Combine(IO.Path.GetTempPath(), "standin-services"))

    ''' <summary>The service's state, or Nothing when it is not installed.</summary>
    Public Function Read(name As String) As String
        Dim file = IO.Path.Combine(Folder, name)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), Nothing)
    End Function

    Public Sub Write(name As String, state As String)
        IO.File.WriteAllText(IO.Path.Combine(Folder, name), state)
    End Sub

    Public Sub Remove(name As String)
        IO.File.Delete(IO.Path.Combine(Folder, name))
    End Sub
End Module

Public Enum ServiceStartMode
    Automatic = 2
End Enum

Public Enum ServiceAccount
    LocalSystem = 2
End Enum

Public Class ServiceInstaller
    Public Property DisplayName As String
    Public Property ServiceName As String
    Public Property StartType As ServiceStartMode
End Class

Public Class ServiceProcessInstaller
    Public Property Account As ServiceAccount
    Public Property Password As String
    Public Property Username As String
End Class
