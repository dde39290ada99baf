' A stand-in for the Windows service controller (System.ServiceProcess), written for this project:
' Mono's is not implemented and there are no Windows services here. It keeps each service's state,
' Running until stopped, for the life of the program; stopping or starting a service commands
' nothing else. Only what the backup on exit calls is here.
Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped
        Running
    End Enum

    ''' <summary>A service on a machine, named as the caller names it.</summary>
    Public Class ServiceController
        Private Shared ReadOnly States As New Dictionary(Of String, ServiceControllerStatus)
        Private ReadOnly Key As String
        Private Seen As ServiceControllerStatus

        Public Sub New(Name As String, Machine_Name As String)
            Key = Machine_Name & "\" & Name
            Refresh()
        End Sub

        ''' <summary>The state when this controller was made or last refreshed.</summary>
        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Return Seen
            End Get
        End Property

        Public Sub Refresh()
            SyncLock States
                If Not States.TryGetValue(Key, Seen) Then Seen = ServiceControllerStatus.Running
            End SyncLock
        End Sub

        Public Sub [Stop]()
            Change(ServiceControllerStatus.Stopped)
        End Sub

        Public Sub Start()
            Change(ServiceControllerStatus.Running)
        End Sub

        Private Sub Change(State As ServiceControllerStatus)
            SyncLock States
                States(Key) = State
            End SyncLock
        End Sub
    End Class
End Namespace
