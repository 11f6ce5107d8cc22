' Controls a single named Windows service when the form loads: it looks the service up among those
' installed, then stops it, deletes it or starts it depending on the command-line switch. Stopping
' and deleting run the system NET.EXE and SC.EXE tools and judge success by their exit codes,
' while starting goes through ServiceController. Each outcome is reported in a message box.
Imports System.ServiceProcess

Partial Public Class startup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Any exception jumps to ErrHand, which reports Err.Description and closes the form; the
    ''' normal path leaves through Exit Sub with the form still open.
    ''' </summary>
    Private Sub startup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHand

        Dim Services() As ServiceController = ServiceController.GetServices
        Dim bfound As Boolean

        Dim Service As ServiceController
        For Each Service In Services ' for each service installed on this computer
            ' Matches on ServiceName, the short key name, not the display name shown in the
            ' services list.
            If Service.ServiceName = "MoveMan Live" Then
                bfound = True

                Dim myService As New ServiceController("MoveMan Live")
                ' Command() returns the whole argument string, so "/s" or "/u" must be the only
                ' argument; any other text, including none, starts the service.
                If Command() = "/s" Then
                    Dim myProcess As New System.Diagnostics.Process
                    With myProcess
                        .StartInfo.FileName = "NET.EXE"
                        .StartInfo.Arguments = "STOP ""MoveMan Live"""
                        If .Start Then
                            .WaitForExit()
                        End If
                        If .ExitCode <> 0 Then
                            MsgBox("An error occured trying to stop the MoveMan Live Windows Service." & vbCrLf & _
                                    "Error info: FileName=" & .StartInfo.FileName & "; Arguments=" & .StartInfo.Arguments & vbCrLf & _
                                    "Description: exit code " & .ExitCode, _
                                    MsgBoxStyle.Critical, My.Application.Info.ProductName)
                        Else
                            MsgBox("MoveMan Live service stopped.")
                        End If
                        .Dispose()

                    End With

                    ' Stops the scan once the matching service has been handled.
                    Exit For

                ElseIf Command() = "/u" Then
                    Dim myProcess As New System.Diagnostics.Process
                    With myProcess
                        .StartInfo.FileName = "SC.EXE"
                        .StartInfo.Arguments = "DELETE ""MoveMan Live"""
                        If .Start Then
                            .WaitForExit()
                        End If
                        If .ExitCode <> 0 Then
                            MsgBox("An error occured trying to uninstall the MoveMan Live Windows Service." & vbCrLf & _
                                    "Error info: FileName=" & .StartInfo.FileName & "; Arguments=" & .StartInfo.Arguments & vbCrLf & _
                                    "Description: exit code " & .ExitCode, _
                                    MsgBoxStyle.Critical, My.Application.Info.ProductName)
                        Else
                            MsgBox("MoveMan Live service Uninstalled.")
                        End If
                        .Dispose()
                    End With

                    Exit For
                Else
                    myService.Start()
                    myService.Dispose()

                    MsgBox("Started MoveMan Live Windows Service")
                End If
            End If
        Next
        ' bfound stays False only when no installed service matched, which gives the not-found
        ' message.
        If bfound = False Then
            MsgBox("Could not find MoveMan Live Windows Service", MsgBoxStyle.Critical, "MoveMan Live")
        End If

        Exit Sub

ErrHand:

        MsgBox("There was an error trying to start the MoveMan Live Windows Service: " & Err.Description, MsgBoxStyle.Critical, "MoveMan Live")

        Close()
    End Sub
End Class
