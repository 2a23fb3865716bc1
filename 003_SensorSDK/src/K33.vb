' A Windows Forms window that drives a sensor through a SensorInterfaceLibrary ThreadDispatcher.
' Each button handler parses its text fields, packs the values into an Object array and queues a
' named task with AddJob. The dispatcher reports back through its TaskCompleted, TaskUpdate and
' TaskFailure events. Those handlers first leave what they need in fields (Progress, oTaskError).
' They then switch to the form's thread with Invoke and run FormUpdate, UpdateLogs or
' DisplayError, which read the sensor's current values by casting _SensorInterface to IK33. Show
' has to run first, because every task-queuing handler dereferences ThreadedSensor.
Imports Microsoft.VisualBasic.PowerPacks
Public Class K33
    Implements FormMaster

    ''' <summary>
    ''' WithEvents ties the Handles clauses below to whatever object is stored here. Assigning it in
    ''' Show attaches the three dispatcher handlers, and setting it to Nothing in Disconnect_Click
    ''' detaches them.
    ''' </summary>
    Private WithEvents ThreadedSensor As SensorInterfaceLibrary.ThreadDispatcher
    Private logfile As IO.StreamWriter
    ''' <summary>
    ''' Hands the failure details to DisplayError, because a MethodInvoker delegate cannot take
    ''' parameters.
    ''' </summary>
    Private oTaskError As SensorInterfaceLibrary.TaskErrorEventArgs
    ''' <summary>
    ''' Holds the percentage from the latest TaskUpdate, or 0 after GetLogs or ClearLogs completes.
    ''' FormUpdate copies it into ProgressBar1, so it must stay within 0 to 101.
    ''' </summary>
    Private Progress As Integer
    Private Offset As Integer = 0
    ''' <summary>
    ''' The form is displayed before the dispatcher is stored, so no task events are handled until
    ''' the assignment that follows. For the two meter IDs tested here, TabPage2 is removed from the
    ''' tab control, and its controls are unreachable for that connection.
    ''' </summary>
    Public Sub Show(ByRef Sensor As SensorInterfaceLibrary.ThreadDispatcher) Implements FormMaster.Show
        MyBase.Show()
        ThreadedSensor = Sensor
        If (Sensor.MeterID = &H51) Or (Sensor.MeterID = &H55) Then
            Me.TabControl1.TabPages.Remove(Me.TabPage2)
            Me.TabControl1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the task name string. "Poll" refreshes the readings, while "GetLogs" and
    ''' "ClearLogs" reset Progress; "GetLogs" then also refills the log list. Any other task name is
    ''' ignored. The bar itself only shows the reset on the next FormUpdate.
    ''' </summary>
    Private Sub TaskComplete(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskCompleteEventArgs) Handles ThreadedSensor.TaskCompleted
        If e.Task = "Poll" Then
            Me.Invoke(New MethodInvoker(AddressOf FormUpdate))

        End If
        If e.Task = "ClearLogs" Or e.Task = "GetLogs" Then
            Progress = 0
        End If
        If e.Task = "GetLogs" Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateLogs))
        End If
    End Sub
    ''' <summary>
    ''' Invoke blocks until DisplayError has run on the UI thread, and the message box is modal. So
    ''' oTaskError is read before this handler returns.
    ''' </summary>
    Private Sub TaskError(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskErrorEventArgs) Handles ThreadedSensor.TaskFailure

        oTaskError = e
        Me.Invoke(New MethodInvoker(AddressOf DisplayError))

    End Sub
    Private Sub DisplayError()
        MsgBox("Error: Task: " & oTaskError.Task.ToString() & " Error Code: " & oTaskError.TaskError.ToString() & ". Please correct and retry.")
    End Sub

    ''' <summary>
    ''' Each progress report also triggers a full FormUpdate, so all readings are repainted as well
    ''' as the bar.
    ''' </summary>
    Private Sub TaskUpdate(ByVal sender As Object, ByVal e As SensorInterfaceLibrary.TaskProgressUpdateEventArgs) Handles ThreadedSensor.TaskUpdate
        Progress = e.PercentComplete
        Me.Invoke(New MethodInvoker(AddressOf FormUpdate))
    End Sub
    ''' <summary>
    ''' Live readings are overwritten on every call. The warm-up, ABC and log fields are skipped
    ''' while they have focus, so a value being typed is not replaced. The alarm, pump and heartbeat
    ''' fields are filled only while empty, which in practice means once, so later device-side
    ''' changes appear only after the field is cleared.
    ''' </summary>
    Private Sub FormUpdate()
        Me.lbl_CO2.Text = ThreadedSensor._SensorInterface.CO2
        Me.lbl_rh.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).RH
        Me.lbl_temp.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Temp
        ' The two tests cover both Boolean states, reading the Jumper property once for each test.
        If Not DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Jumper Then
            Me.lbl_jumper.Text = "Not present"
        End If
        If DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Jumper Then
            Me.lbl_jumper.Text = "Present"
        End If
        Me.lbl_status.Text = ThreadedSensor._SensorInterface.ErrorCode.ToString()
        Me.lbl_time.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Time
        Me.lbl_analog.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Analog1
        Me.lbl_batt.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).VBatt
        If Not Me.txt_warmup_period.Focused Then
            Me.txt_warmup_period.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).WarmupPeriod
        End If
        If Not Me.txt_abc_val.Focused Then
            Me.txt_abc_val.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).ABC

        End If
        If Not Me.txt_log.Focused Then

            Me.txt_log.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).LogPeriod
        End If

        ' Only txt_co2_high is checked, and that single check guards all three alarm boxes. The
        ' divisors undo the scaling in alarm_save_Click: a stored CO2High of 32000 shows as 32,
        ' and a TempHigh of 2550 shows as 25.5.
        If Me.txt_co2_high.Text = "" Then
            Me.txt_co2_high.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).CO2High / 1000
            Me.txt_temp_high.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).TempHigh / 100
            Me.txt_temp_low.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).TempLow / 100
        End If
        If Me.pump_length.Text = "" Then
            Me.pump_length.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).PumpPeriod
            Me.pump_enable.Checked = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).PumpEnabled
        End If

        If Me.heart_value.Text = "" Then
            Me.heart_enable.Checked = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).HeartEnabled
            Me.heart_value.Text = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).HeartBeat
        End If
        Me.lbl_serial.Text = ThreadedSensor._SensorInterface.Serial
        Me.lbl_model.Text = ThreadedSensor.MeterID.ToString
        Me.Text = ThreadedSensor.MeterID.ToString
        ' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so Progress
        ' must stay between 0 and 101 here.
        Me.ProgressBar1.Maximum = 101
        Me.ProgressBar1.Minimum = 0
        Me.ProgressBar1.Value = Progress
        ' The address is copied from the sensor only while the control reads 0, so an address the
        ' user has set is not overwritten on each poll.
        If Me.NumericUpDown2.Value = 0 Then
            Me.NumericUpDown2.Value = ThreadedSensor._SensorInterface.I2CAddress
        End If
    End Sub
    ''' <summary>
    ''' An empty Logs collection leaves the list as it was; btn_get_Click has already cleared it.
    ''' Clearing the items drops the selection, so Save and Graph are disabled here until
    ''' list_logs_SelectedIndexChanged enables them again. Each Log object is added as-is and shown
    ''' through its ToString.
    ''' </summary>
    Private Sub UpdateLogs()
        If DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Logs.Count > 0 Then
            Me.list_logs.Items.Clear()
            Me.btn_save.Enabled = False
            Me.Button1.Enabled = False
            For Each log As SensorInterfaceLibrary.Log In DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).Logs
                Me.list_logs.Items.Add(log)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each byte becomes two hex digits followed by a space, and the result is upper-cased. For
    ''' example, {&amp;HA, &amp;HFF} gives "0A FF " with a trailing space. The builder is sized at
    ''' three characters per byte to match.
    ''' </summary>
    Private Function ByteToHex(ByVal comByte() As Byte) As String
        'create a new StringBuilder object
        Dim builder As New System.Text.StringBuilder(comByte.Length * 3)
        'loop through each byte in the array
        For Each data As Byte In comByte
            builder.Append(Convert.ToString(data, 16).PadLeft(2, "0"c).PadRight(3, " "c)) 'convert the byte to a string and add to the stringbuilder
        Next
        Return builder.ToString().ToUpper() 'return the converted value
    End Function
    ''' <summary>
    ''' Queues "Calibrate" with "Air" when radio_air is checked and with "N2" in every other case,
    ''' including when no radio button is checked.
    ''' </summary>
    Private Sub btn_cal_begin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If radio_air.Checked = True Then
            Dim args As Object() = {"Air"}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Calibrate", args)
            ThreadedSensor.AddJob(oTask)
        Else
            Dim args As Object() = {"N2"}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Calibrate", args)
            ThreadedSensor.AddJob(oTask)
        End If

    End Sub

    ''' <summary>
    ''' CInt throws on non-numeric text, which the Catch turns into a message box, and no task is
    ''' queued. Fractional text is rounded to an even value, so "2.5" sends 2.
    ''' </summary>
    Private Sub btn_abc_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abc.Click
        Try
            Dim args As Object() = {CInt(txt_abc_val.Text)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SetABC", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. ABC Period is not of the specified length")
        End Try

    End Sub

    Private Sub btn_sync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sync.Click
        ' This task takes no arguments, so Nothing is passed instead of an array.
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SyncTime", Nothing)
        ThreadedSensor.AddJob(oTask)
    End Sub

    Private Sub log_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles log_set.Click
        Try
            ' The value from txt_log is queued under the task name "SetSleepPeriod". Text that
            ' CInt cannot convert shows the message and queues nothing.
            Dim args As Object() = {CInt(txt_log.Text)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SetSleepPeriod", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. Your log period is not of the required type.")
        End Try

    End Sub

    ''' <summary>
    ''' The list is cleared and the modal warning must be dismissed before the job is queued. The
    ''' debug checkbox state is the task's only argument. The list is refilled by UpdateLogs when
    ''' the "GetLogs" completion arrives.
    ''' </summary>
    Private Sub btn_get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_get.Click
        Me.list_logs.Items.Clear()
        MsgBox("Warning: This process may take serveral minutes. Please be patient while it completes")
        Dim args As Object() = {chk_debug.Checked}
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("GetLogs", args)
        ThreadedSensor.AddJob(oTask)
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        MsgBox("Warning: This process may take serveral minutes. Please be patient while it completes")
        ' The list is not cleared here; it keeps any previously fetched logs until the next
        ' GetLogs.
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("ClearLogs", Nothing)
        ThreadedSensor.AddJob(oTask)
    End Sub

    ''' <summary>
    ''' SelectedItem is typed Object, so StartTime and ToCSV are bound at run time. The suggested
    ''' name replaces colons and slashes in the start time with hyphens, so the text forms a valid
    ''' file name. FileMode.Create overwrites an existing file of the same name.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        If Not Me.list_logs.SelectedItem Is Nothing Then
            Me.SaveFileDialog1.AddExtension = True
            Me.SaveFileDialog1.Filter = "Comma Separated Value (*.csv)|*.csv"
            Me.SaveFileDialog1.DefaultExt = ".csv"
            Me.SaveFileDialog1.FileName = "Ser-" + ThreadedSensor._SensorInterface.Serial + "Time-" + Me.list_logs.SelectedItem.StartTime.ToString.Replace(":", "-").Replace("/", "-") + ".csv"
            ' A cancelled dialog leaves without writing anything.
            If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            Try
                Dim stream As New IO.FileStream(Me.SaveFileDialog1.FileName, IO.FileMode.Create)
                Dim writer As New IO.StreamWriter(stream)
                writer.Write(Me.list_logs.SelectedItem.ToCSV)
                writer.Close()
                stream.Close()
            Catch ex As Exception
                ' Any I/O failure is shown as the full exception text. The stream stays open if
                ' the failure happens before the Close calls.
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("You must select a valid data record")
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The TypeOf test stops the graph form from being built from anything other than a Log.
        If TypeOf (Me.list_logs.SelectedItem) Is SensorInterfaceLibrary.Log Then

            Dim graph As New GraphTools.GraphForm(Me.list_logs.SelectedItem)

        End If
    End Sub

    Private Sub list_logs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_logs.SelectedIndexChanged
        ' Save and Graph are usable only while a Log object is selected, mirroring the test in
        ' Button1_Click.
        If TypeOf (Me.list_logs.SelectedItem) Is SensorInterfaceLibrary.Log Then
            Me.btn_save.Enabled = True
            Me.Button1.Enabled = True
        Else
            Me.btn_save.Enabled = False
            Me.Button1.Enabled = False
        End If
        Me.list_logs.SelectedItem = Me.list_logs.SelectedItem
    End Sub

    ''' <summary>
    ''' Stops the dispatcher and drops the reference, which also detaches its event handlers. The UI
    ''' thread then blocks for 500 ms before the Start form is closed and the application exits.
    ''' </summary>
    Private Sub Disconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disconnect.Click
        ThreadedSensor.ForceStop()
        ThreadedSensor = Nothing
        System.Threading.Thread.Sleep(500)
        Start.Close()
        Application.Exit()

    End Sub

    Private Sub alarm_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alarm_save.Click
        Try
            ' Fractional entries keep their decimals through the scaling. CShort overflows above
            ' 32767: a CO2 of 32 gives 32000 and is accepted, but 33 gives 33000 and lands in the
            ' Catch. Temperatures are sent in hundredths, so 25.5 becomes 2550.
            Dim args As Object() = {CShort(CDec(Me.txt_co2_high.Text) * 1000), CShort(CDec(Me.txt_temp_high.Text) * 100), CShort(CDec(Me.txt_temp_low.Text) * 100)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SetAlarms", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. Your alarm settings are out of range.")
        End Try
    End Sub

    Private Sub K33_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_test.Click
        ' An empty array is passed here, whereas SyncTime, ClearLogs and Restore pass Nothing.
        Dim args As Object() = {}
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("TestReading", args)
        ThreadedSensor.AddJob(oTask)
    End Sub

    Private Sub pump_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pump_save.Click
        Try
            ' CByte restricts the period to 0 to 255; "256" or "-1" throws an OverflowException
            ' and lands in the Catch. The enable flag is sent together with the period.
            Dim args As Object() = {Me.pump_enable.Checked, CByte(Me.pump_length.Text)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("UpdatePump", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. Please ensure your pump value is between 0 and 255 seconds")
        End Try

    End Sub

    Private Sub heart_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles heart_save.Click
        Try
            ' Same range rule as the pump: CByte rejects anything outside 0 to 255, and the
            ' enabled flag goes with it.
            Dim args As Object() = {Me.heart_enable.Checked, CByte(Me.heart_value.Text)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("UpdateHeart", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. Please ensure your heartbeat value is between 0 and 255 seconds")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen LED's stored settings into the editor. SelectedItem is compared with the
    ''' strings "LED1" to "LED4". The HighCO2 and LowCO2 fields hold the limits for every input
    ''' type, not only CO2. The Try swallows failures, such as an index the combo boxes do not
    ''' contain, and leaves those controls as they were.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim led As SensorInterfaceLibrary.LEDOutput
        Select Case ListBox1.SelectedItem
            Case "LED1"
                led = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).LEDOne
            Case "LED2"
                led = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).LEDTwo
            Case "LED3"
                led = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).LEDThree
            Case "LED4"
                led = DirectCast(ThreadedSensor._SensorInterface, SensorInterfaceLibrary.IK33).LEDFour
        End Select
        Try
            Me.led_shape.SelectedIndex = led.GShape
            Me.led_type.SelectedIndex = led.SInput
            Me.led_high.Text = led.HighCO2
            Me.led_low.Text = led.LowCO2
            ' RH, Temp and MR limits are kept in hundredths, as Button5_Click sends them.
            If led.SInput = SensorInterfaceLibrary.LEDOutput.Input.RH _
                   Or led.SInput = SensorInterfaceLibrary.LEDOutput.Input.Temp _
                    Or led.SInput = SensorInterfaceLibrary.LEDOutput.Input.MixingRatio Then
                ' For example, a stored RH limit of 4550 is shown as 45.5.
                Me.led_high.Text = led.HighCO2 / 100
                Me.led_low.Text = led.LowCO2 / 100
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The limits are first parsed with CInt, so a fractional CO2 or Ana1 entry is rounded, and
    ''' "45.5" becomes 46. For the scaled inputs they are then re-parsed with CDec, so the fraction
    ''' survives: "45.5" becomes 4550. If no LED row is selected, pos stays 0 and that value is
    ''' sent.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim led As SensorInterfaceLibrary.LEDOutput
        Dim pos As Integer
        Try
            led.LowCO2 = CInt(Me.led_low.Text)
            led.HighCO2 = CInt(Me.led_high.Text)
            led.GShape = Me.led_shape.SelectedIndex
            led.SInput = Me.led_type.SelectedIndex
            ' RH, Temp and MR limits are sent in hundredths (25.5 becomes 2550). CO2 and Ana1 are
            ' sent as entered.
            If led.SInput = SensorInterfaceLibrary.LEDOutput.Input.RH _
                   Or led.SInput = SensorInterfaceLibrary.LEDOutput.Input.Temp _
                    Or led.SInput = SensorInterfaceLibrary.LEDOutput.Input.MixingRatio Then
                led.LowCO2 = CInt(CDec(Me.led_low.Text) * 100)
                led.HighCO2 = CInt(CDec(led_high.Text) * 100)
            End If
        Catch ex As Exception
            MsgBox("Error. Plese ensure all your values for LED config are within range.")
            Exit Sub
        End Try
        Select Case ListBox1.SelectedItem
            Case "LED1"
                pos = 1
            Case "LED2"
                pos = 2
            Case "LED3"
                pos = 3
            Case "LED4"
                pos = 4
        End Select
        ' The LED number and the filled LEDOutput go together as the two task arguments.
        Dim args As Object() = {pos, led}
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Save_LED", args)
        ThreadedSensor.AddJob(oTask)

    End Sub

    ''' <summary>
    ''' Matches on the display strings of led_type and sets both unit labels the same. An item not
    ''' listed leaves the labels unchanged.
    ''' </summary>
    Private Sub led_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles led_type.SelectedIndexChanged
        Select Case Me.led_type.SelectedItem
            Case "CO2"
                Me.units1.Text = "ppm"
                Me.units2.Text = "ppm"
            Case "Temp"
                Me.units1.Text = "C"
                Me.units2.Text = "C"
            Case "RH"
                Me.units1.Text = "%"
                Me.units2.Text = "%"
            Case "MR"
                Me.units1.Text = "g/kg"
                Me.units2.Text = "g/kg"
            Case "Ana1"
                Me.units1.Text = "mV"
                Me.units2.Text = "mV"
        End Select

    End Sub

    ''' <summary>
    ''' Estimates the logging span as the entered number times 5400 seconds (60 × 90). For example,
    ''' 4 gives 21600 s, shown as "06:00:00". Sixteen gives a full day, shown as "1.00:00:00".
    ''' Non-numeric text, or a value large enough to overflow the Integer product, is caught and
    ''' leaves the previous estimate in place.
    ''' </summary>
    Private Sub txt_log_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_log.TextChanged
        Try
            Dim runs As Integer = CInt(Me.txt_log.Text)
            Dim total_seconds As Integer = runs * 60 * 90
            Dim timeSpan As TimeSpan = TimeSpan.FromSeconds(total_seconds)
            Me.txt_est_period.Text = timeSpan.ToString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_warmup_period_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_warmup_period.Click
        Try
            ' CByte limits the warm-up period to 0 to 255, and anything else shows the message.
            Dim args As Object() = {CByte(Me.txt_warmup_period.Text)}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SetWarmUpPeriod", args)
            ThreadedSensor.AddJob(oTask)
        Catch ex As Exception
            MsgBox("Error. Your log period is not of the required type and be between the values 0-255")
        End Try
    End Sub

    ''' <summary>
    ''' Queues the same task as btn_cal_begin_Click: "Calibrate" with "Air" or "N2", depending on
    ''' radio_air.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If radio_air.Checked = True Then
            Dim args As Object() = {"Air"}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Calibrate", args)
            ThreadedSensor.AddJob(oTask)
        Else
            Dim args As Object() = {"N2"}
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Calibrate", args)
            ThreadedSensor.AddJob(oTask)
        End If
    End Sub

    ''' <summary>
    ''' The restore task is queued only when the user answers Yes to the warning.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim oDR As DialogResult = MessageBox.Show("WARNING: This will set your sensor back to the inital configuration parameters found when it was first connected. Continue?", "Warning", MessageBoxButtons.YesNo)
        If oDR = Windows.Forms.DialogResult.Yes Then
            Dim oTask As New SensorInterfaceLibrary.TaskAttributes("Restore", Nothing)
            ThreadedSensor.AddJob(oTask)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The NumericUpDown's own Minimum and Maximum already bound the value, and Convert.ToInt32
        ' rounds any fractional Decimal to the nearest integer.
        Dim args As Object() = {Convert.ToInt32(Me.NumericUpDown2.Value)}
        Dim oTask As New SensorInterfaceLibrary.TaskAttributes("SetI2CAddress", args)
        ThreadedSensor.AddJob(oTask)
    End Sub
End Class
