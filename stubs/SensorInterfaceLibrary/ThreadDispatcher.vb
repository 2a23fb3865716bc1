' Stand-in for SensorInterfaceLibrary's ThreadDispatcher, which runs the sensor's jobs.
Imports System.Threading
Imports ComLibrary

''' <summary>
''' Its own thread (the TaskListener) runs the queued jobs in order on the SensorWorker and,
''' while the queue is empty, a "Poll" job every two seconds.
''' </summary>
Public Class ThreadDispatcher
    Public Enum SensorType
        K22 = &H22
        K33_ELG = &H41
        K33_FWDR = &H45
        K33_AMB = &H51
        K33_RKB = &H55
    End Enum

    Public ReadOnly _SensorInterface As SensorWorker
    Public Event TaskCompleted(ByVal sender As Object, ByVal e As TaskCompleteEventArgs)
    Public Event TaskFailure(ByVal sender As Object, ByVal e As TaskErrorEventArgs)
    Public Event TaskUpdate(ByVal sender As Object, ByVal e As TaskProgressUpdateEventArgs)

    Private ReadOnly jobs As New Queue(Of TaskAttributes)
    Private running As Boolean = True

    ''' <summary>Reads the sensor's configuration, then starts the TaskListener.</summary>
    Public Sub New(ByVal port As CommonInterface)
        _SensorInterface = New SensorWorker(port)
        AddHandler _SensorInterface.ProgressChanged, Sub(percent) RaiseEvent TaskUpdate(Me, New TaskProgressUpdateEventArgs(percent))
        Dim listener As New Thread(AddressOf TaskListener)
        listener.IsBackground = True
        listener.Start()
    End Sub

    Public ReadOnly Property MeterID As SensorType
        Get
            Return _SensorInterface.MeterID
        End Get
    End Property

    Public Sub AddJob(ByVal job As TaskAttributes)
        SyncLock jobs
            jobs.Enqueue(job)
            Monitor.Pulse(jobs)
        End SyncLock
    End Sub

    ''' <summary>Ends the TaskListener once the queue is done, or at once with clearQueue.</summary>
    Public Sub StopTasks(ByVal clearQueue As Boolean)
        SyncLock jobs
            If clearQueue Then jobs.Clear()
            running = False
            Monitor.Pulse(jobs)
        End SyncLock
    End Sub

    Public Sub ForceStop()
        StopTasks(True)
    End Sub

    Private Sub TaskListener()
        Do
            Dim job As TaskAttributes
            SyncLock jobs
                If jobs.Count = 0 AndAlso running Then Monitor.Wait(jobs, 2000)
                If jobs.Count > 0 Then
                    job = jobs.Dequeue()
                ElseIf running Then
                    job = New TaskAttributes("Poll", Nothing)
                Else
                    Exit Do
                End If
            End SyncLock
            RunJob(job)
        Loop
    End Sub

    ''' <summary>Calls the SensorWorker's method of the job's name; events stop with the tasks.</summary>
    Private Sub RunJob(ByVal job As TaskAttributes)
        Try
            CallByName(_SensorInterface, job.Name, CallType.Method, If(job.Args, New Object() {}))
        Catch ex As Exception
            If running Then RaiseEvent TaskFailure(Me, New TaskErrorEventArgs(job.Name, If(ex.InnerException, ex).Message))
            Exit Sub
        End Try
        If running Then RaiseEvent TaskCompleted(Me, New TaskCompleteEventArgs(job.Name))
    End Sub
End Class
