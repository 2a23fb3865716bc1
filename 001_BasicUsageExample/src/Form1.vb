Imports SensorInterfaceLibrary
Public Class Form1
    Dim WithEvents InterfaceScreen As New ConnectionInterface
    Private WithEvents ThreadedSensor As ThreadDispatcher
    Dim SensorInfoObj As IK33

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InterfaceScreen.Show()
    End Sub

    '----- Handle the ConnectionInterface returning the thread handle 'HandleConnect'
    '
    Private Sub HandleConnect(ByVal oThreadedSensor As SensorInterfaceLibrary.ThreadDispatcher) Handles InterfaceScreen.ConnectionClicked
        ThreadedSensor = oThreadedSensor

        '--- Make sure the user is not giving us an inadequate object
        '
        'This routine will check the interface type to make sure an inadequate device was not chosen.
        If (ThreadedSensor.MeterID <> ThreadDispatcher.SensorType.K33_AMB) _
            And (ThreadedSensor.MeterID <> ThreadDispatcher.SensorType.K33_RKB) _
            And (ThreadedSensor.MeterID <> ThreadDispatcher.SensorType.K33_ELG) _
            And (ThreadedSensor.MeterID <> ThreadDispatcher.SensorType.K33_FWDR) Then

            MsgBox("Please connect a K33 sensor for this demo.")
            ThreadedSensor.ForceStop()
            Application.Exit()
            ' Application.Exit returns here, so without Exit Sub the cast and timer start below
            ' would still run for the wrong sensor.
            Exit Sub
        End If

        ' This cast comes only after the model check, since other sensor types need not implement
        ' IK33.
        SensorInfoObj = CType(ThreadedSensor._SensorInterface, IK33)

        '--- Add the task to the job list & begin processing
        '
        '1.  Define the type of task your job will process.
        '
        Dim job As New TaskAttributes("TestReading", Nothing)

        '2.  Depending on the coding of your Task Call you may want to send
        '    information through the ThreadDataContainer. There are two fields.
        '    Just add this info to the job
        '3.  Add the job to the ThreadDispatcher, where it'll be found by
        '    the TaskListener routine in the ThreadedSensor, this routine
        '		is the engine that executes any calls in the SensorWorker class
        '
        ThreadedSensor.AddJob(job)

        '------ Set off the timer that will take the readings, this is here just
        '       to set it up
        '
        Timer1.Enabled = True
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    '----- The timer should get the values and send them to the screen
    '
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '1.  Define the type of task your job will process.
        '
        Dim job As New TaskAttributes("TestReading", Nothing)
        ' This only queues the job, so the labels below may still show the previous reading.
        ThreadedSensor.AddJob(job)

        ' CO2 is read through a cast to SensorWorker, while Temp and RH come through IK33. The
        ' cast throws if the object is not a SensorWorker.
        co2.Text = CType(SensorInfoObj, SensorWorker).CO2 & " ppm"
        temp.Text = SensorInfoObj.Temp & " C"
        rh.Text = SensorInfoObj.RH & " %"

        '----- You can be more diligent and check to see if a sensor error occured by checking the error variables.
        ' Or, you  can rely on the library to put up a MsgBox in the event of an error.
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The timer stops first so no tick queues a job after the tasks stop.
        Timer1.Enabled = False
        ' This is Nothing when Exit is pressed before any sensor connects.
        If ThreadedSensor IsNot Nothing Then
            ThreadedSensor.StopTasks(True)
        End If
        Application.Exit()
    End Sub
End Class
