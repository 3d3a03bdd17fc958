' Stand-in for the Windows service manager's System.ServiceProcess.ServiceController, for machines
' without one (Mono on Linux, where the real class throws). It keeps the service's status in the
' controller itself and only has what the configurator calls.

Public Enum ServiceControllerStatus
    Stopped = 1
    Running = 4
End Enum

Public Class ServiceController
    Public Property ServiceName As String

    Private Status As ServiceControllerStatus = ServiceControllerStatus.Stopped

    Public Sub Start()
        Status = ServiceControllerStatus.Running
    End Sub

    ''' <summary>
    ''' Throws InvalidOperationException when the service is not running.
    ''' </summary>
    Public Sub [Stop]()
        If Status <> ServiceControllerStatus.Running Then
            Throw New InvalidOperationException("Service " & ServiceName & " is not running.")
        End If
        Status = ServiceControllerStatus.Stopped
    End Sub

    ''' <summary>
    ''' Returns once the service has the status wanted; throws TimeoutException when it has not
    ''' within the time given.
    ''' </summary>
    Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
        Dim deadline As Date = Date.UtcNow + timeout
        Do Until Status = desiredStatus
            If Date.UtcNow > deadline Then
                Throw New TimeoutException("Service " & ServiceName & " did not reach " & desiredStatus.ToString())
            End If
            Threading.Thread.Sleep(100)
        Loop
    End Sub
End Class
