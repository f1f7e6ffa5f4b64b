' Stand-in for System.ServiceProcess.ServiceController (Windows service control), which this machine
' does not have. It controls no real service: each service name keeps a status in this process
' (Running until stopped), so that the updater's stop, start and wait calls run as written.
Imports System.Collections.Generic

Namespace System.ServiceProcess

    ''' <summary>Stand-in for the status of a Windows service.</summary>
    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    ''' <summary>Stand-in for a Windows service controller; see the top of the file.</summary>
    Public Class ServiceController
        Implements IDisposable

        Private Shared ReadOnly Statuses As New Dictionary(Of String, ServiceControllerStatus)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal name As String)
            ServiceName = name
        End Sub

        Public ReadOnly Property ServiceName As String

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                SyncLock Statuses
                    Dim value As ServiceControllerStatus
                    If Statuses.TryGetValue(ServiceName, value) Then
                        Return value
                    End If
                    Return ServiceControllerStatus.Running
                End SyncLock
            End Get
        End Property

        Private Sub SetStatus(ByVal value As ServiceControllerStatus)
            SyncLock Statuses
                Statuses(ServiceName) = value
            End SyncLock
        End Sub

        Public Sub Start()
            SetStatus(ServiceControllerStatus.Running)
        End Sub

        Public Sub [Stop]()
            SetStatus(ServiceControllerStatus.Stopped)
        End Sub

        ''' <summary>As the real one: waits at most timeout, then throws (here System.TimeoutException; the real one throws System.ServiceProcess.TimeoutException).</summary>
        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
            Dim limit As Date = Date.UtcNow.Add(timeout)
            Do While Status <> desiredStatus
                If Date.UtcNow >= limit Then
                    Throw New TimeoutException("Time out has expired and the operation has not been completed.")
                End If
                Threading.Thread.Sleep(100)
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
