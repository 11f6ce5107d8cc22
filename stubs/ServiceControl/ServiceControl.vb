' Stand-in for Windows' NET.EXE and SC.EXE, which the scripts of those names run:
' NET.EXE STOP "name" stops a running service, SC.EXE DELETE "name" removes an installed one,
' both in the stand-in's service folder (see ServiceProcess.vb). Exits non-zero on failure.
Module ServiceControl
    Function Main(args As String()) As Integer
        Dim name = If(args.Length > 1, args(1), "")
        Dim state = ServiceState.Read(name)
        If state Is Nothing Then
            Console.Error.WriteLine("The specified service " & name & " does not exist as an installed service.")
            Return 1060
        End If
        Select Case args(0).ToUpperInvariant()
            Case "STOP"
                If state <> "Running" Then
                    Console.Error.WriteLine("The " & name & " service is not started.")
                    Return 2
                End If
                ServiceState.Write(name, "Stopped")
                Console.WriteLine("The " & name & " service was stopped successfully.")
            Case "DELETE"
                ServiceState.Remove(name)
                Console.WriteLine("[SC] DeleteService SUCCESS")
            Case Else
                Console.Error.WriteLine("Unknown command: " & args(0))
                Return 1
        End Select
        Return 0
    End Function
End Module
