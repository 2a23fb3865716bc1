' Stand-in for SensorInterfaceLibrary's jobs and their events.

''' <summary>A job for the ThreadDispatcher: the name of a SensorWorker job and its arguments.</summary>
Public Class TaskAttributes
    Public ReadOnly Property Name As String
    Public ReadOnly Property Args As Object()

    Public Sub New(ByVal name As String, ByVal args As Object())
        Me.Name = name
        Me.Args = args
    End Sub
End Class

Public Class TaskCompleteEventArgs
    Inherits EventArgs
    Public ReadOnly Property Task As String

    Public Sub New(ByVal task As String)
        Me.Task = task
    End Sub
End Class

Public Class TaskErrorEventArgs
    Inherits EventArgs
    Public ReadOnly Property Task As String
    Public ReadOnly Property TaskError As String

    Public Sub New(ByVal task As String, ByVal taskError As String)
        Me.Task = task
        Me.TaskError = taskError
    End Sub
End Class

Public Class TaskProgressUpdateEventArgs
    Inherits EventArgs
    Public ReadOnly Property PercentComplete As Integer

    Public Sub New(ByVal percentComplete As Integer)
        Me.PercentComplete = percentComplete
    End Sub
End Class
