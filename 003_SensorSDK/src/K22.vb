Imports System.IO
Imports System.Net
Imports System.Threading
Imports ZedGraph

Public Class K22
    Implements FormMaster

    Private WithEvents ThreadedSensor As SensorInterfaceLibrary.ThreadDispatcher
    Private logfile As StreamWriter
    Private tickStart As Integer = 0
    Private writelog As Boolean = False
    Private i As Integer = 0
    Private oTaskError As SensorInterfaceLibrary.TaskErrorEventArgs
    Private Progress As Integer

    Sub Show(ByRef Sensor As SensorInterfaceLibrary.ThreadDispatcher) Implements FormMaster.Show
        MyBase.Show()
        ThreadedSensor = Sensor

        Dim myPane As GraphPane = Me.gph_co2.GraphPane
        ' Set the titles and axis labels
        myPane.Title.Text = "CO2 Concentration vs. Time"
        myPane.XAxis.Title.Text = "Time (sec)"
        myPane.YAxis.Title.Text = "CO2 Concentration (ppm)"

        ' Only the newest 1200 points are kept, and older ones are dropped as new ones arrive.
        Dim pointList As New RollingPointPairList(1200)
        myPane.AddCurve("CO2", pointList, Color.Blue, SymbolType.Square)

        ' Scale the X-Axis
        myPane.XAxis.Scale.Min = 0
        ' The visible window is 30 seconds wide. The scrolling code below uses the same width.
        myPane.XAxis.Scale.Max = 30
        myPane.XAxis.Scale.MinorStep = 1
        myPane.XAxis.Scale.MajorStep = 5

        ' Calculate the axis scale ranges
        Me.gph_co2.AxisChange()

        ' Get the counter start time
        tickStart = Environment.TickCount
    End Sub

    Private Sub TaskComplete(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskCompleteEventArgs) Handles ThreadedSensor.TaskCompleted
        If e.Task = "Poll" Then
            ' Sensor events arrive on the dispatcher's thread, so the label and graph updates are
            ' marshalled to the UI thread. Invoke waits until FormUpdate has finished.
            Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf FormUpdate))
        End If
    End Sub

    Private Sub TaskError(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskErrorEventArgs) Handles ThreadedSensor.TaskFailure
        ' DisplayError reads this field. It is set before the synchronous Invoke, so it holds this
        ' event's error while the message shows.
        oTaskError = e
        Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf DisplayError))
    End Sub

    Private Sub DisplayError()
        MsgBox("Error: Task: " & oTaskError.Task.ToString & " Error Code: " & oTaskError.TaskError.ToString & ". Please correct and retry.")
    End Sub

    Private Sub TaskUpdate(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskProgressUpdateEventArgs) Handles ThreadedSensor.TaskUpdate
        Progress = e.PercentComplete
        Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf FormUpdate))
    End Sub

    Private Sub FormUpdate()
        ' Zero is treated as "not yet loaded". The sensor's address is copied in only then, so a
        ' value the user has entered is not overwritten by later polls.
        If NumericUpDown2.Value = 0 Then
            NumericUpDown2.Value = ThreadedSensor._SensorInterface.I2CAddress
        End If
        lbl_CO2.Text = ThreadedSensor._SensorInterface.CO2
        lbl_status.Text = ThreadedSensor._SensorInterface.ErrorCode
        lbl_serial.Text = ThreadedSensor._SensorInterface.Serial
        lbl_model.Text = ThreadedSensor.MeterID.ToString
        Add_Value_To_Graph(ThreadedSensor._SensorInterface.CO2)
    End Sub

    Private Sub Add_Value_To_Graph(ByVal Value As Integer)
        If gph_co2.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        Dim curveLine As LineItem = TryCast(gph_co2.GraphPane.CurveList(0), LineItem)
        If curveLine Is Nothing Then
            Exit Sub
        End If

        ' Get the PointPairList
        Dim pointList As IPointListEdit = TryCast(curveLine.Points, IPointListEdit)
        ' If this is null, it means the reference at gph_co2.GraphPane.CurveList(0).Points does not
        ' support IPointListEdit, so we won't be able to modify it
        If pointList Is Nothing Then
            Exit Sub
        End If

        ' Time is measured in seconds
        Dim X As Double = (Environment.TickCount - tickStart) / 1000.0

        ' Add the new data point
        pointList.Add(X, Value)
        If writelog Then
            Try
                ' X is seconds since Show. For example, a tick difference of 12500 ms gives 12.5.
                ' Write errors are ignored so plotting continues.
                logfile.WriteLine(X.ToString(Globalization.CultureInfo.InvariantCulture) & "," & Date.Now & "," & Value)
            Catch ex As Exception

            End Try
            If Not txt_url.Text = "" Then
                Try
                    Dim wClient As New WebClient()
                    wClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
                    ' The body is form-encoded, for example "val=412".
                    Dim put As Byte() = System.Text.Encoding.ASCII.GetBytes("val=" & Value)
                    ' The post runs in the background, so a slow server does not hold up the form.
                    wClient.UploadDataAsync(New Uri(txt_url.Text), "POST", put)
                Catch ex As Exception
                End Try
            End If
        End If
        ' Get the Scale object to manipulate the X axis range.
        Dim xScale As Scale = gph_co2.GraphPane.XAxis.Scale
        ' If the new point is near the end of the current scale range, then
        ' scroll the scale range to continue viewing the latest data
        If X > xScale.Max - xScale.MajorStep Then
            ' The window scrolls once a point falls inside the last major step. For example, X =
            ' 26 is past 30 - 5, so Max becomes 31 and Min becomes 1.
            xScale.Max = X + xScale.MajorStep
            xScale.Min = xScale.Max - 30
        End If

        ' Call AxisChange() to ensure that the data always gets plotted on the graph
        gph_co2.AxisChange()
        ' Force it to repaint
        gph_co2.Invalidate()
    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        Dim dialog As New System.Windows.Forms.SaveFileDialog
        dialog.AddExtension = True
        dialog.Filter = "Comma Separated Value (*.csv)|*.csv"
        dialog.DefaultExt = ".csv"
        ' Colons and slashes in the date are replaced because they cannot appear in file names.
        dialog.FileName = "Ser-" & ThreadedSensor._SensorInterface.Serial & "Time-" & Date.Now.ToString().Replace(":", "-").Replace("/", "-") & ".csv"
        If dialog.ShowDialog() = DialogResult.OK Then
            txt_file_path.Text = dialog.FileName
        End If
    End Sub

    Private Sub btn_datalog_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_datalog_start.Click
        If writelog = False Then
            If Not txt_file_path.Text = "" Then
                ' The file is opened in append mode, so each start adds a new header block to an
                ' existing file.
                logfile = New StreamWriter(txt_file_path.Text, True)
                ' Each line is flushed as written, so none is lost when the program ends.
                logfile.AutoFlush = True
                logfile.WriteLine("--CO2 Log Begin--")
                logfile.WriteLine("Elapsed,System,Value(ppm)")
                writelog = True
                btn_datalog_start.Text = "Stop"
            ElseIf Not txt_url.Text = "" Then
                writelog = True
                btn_datalog_start.Text = "Stop"
            End If
        Else
            btn_datalog_start.Text = "Start"
            writelog = False
            Try
                ' logfile is Nothing after URL-only logging, so the Close call is wrapped in Try.
                logfile.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Disconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disconnect.Click
        ThreadedSensor.ForceStop()
        ' The handler is detached before the form closes, so a late poll does not Invoke onto a
        ' closed form.
        RemoveHandler ThreadedSensor.TaskCompleted, AddressOf TaskComplete
        Thread.Sleep(500)
        Me.Close()
        Start.Close()
        Application.Exit()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The value is 0–255, limited by the control's Maximum. The address change is queued as a
        ' job rather than applied here.
        Dim i2cAddress As Object() = {CInt(NumericUpDown2.Value)}
        Dim i2cTask As New SensorInterfaceLibrary.TaskAttributes("SetI2CAddress", i2cAddress)
        ThreadedSensor.AddJob(i2cTask)
    End Sub

    Private Sub K22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
