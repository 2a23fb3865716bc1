Imports System.IO
Imports ComLibrary.CommonInterface
Imports SensorSDK

Public Class K33Tests
    ''' <summary>Opens the console on a fresh K33 image with the given tab picked.</summary>
    Private Shared Function OpenK33(ByVal image As String, ByVal tab As Func(Of K33, TabPage)) As K33
        Dim console As K33 = OpenConsole(Of K33)(image)
        console.TabControl1.SelectedTab = tab(console)
        Return console
    End Function

    ''' <summary>
    ''' Clicks Get, answers its OK prompt and waits until the list holds three logs. The progress
    ''' bar is sampled on every pump, so the highest value it reached is returned even if it drops
    ''' afterwards.
    ''' </summary>
    Private Shared Function GetLogs(ByVal console As K33) As Integer
        Dim progress As Integer = 0
        Dim warning As New Dialog("OK")
        console.btn_get.PerformClick()
        WaitFor(Function()
                    progress = Math.Max(progress, console.ProgressBar1.Value)
                    Return console.list_logs.Items.Count = 3
                End Function)
        Return progress
    End Function

    <Fact>
    Public Sub TheMainTabShowsEachPollAndTestMeasurementAsksForOne()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage1)
                  ' The last value is the form's caption, which shows the model.
                  Assert.Equal({"612", "41.2", "22.35", "1.25", "3.6", "0", "K33_ELG"}, {console.lbl_CO2.Text, console.lbl_rh.Text, console.lbl_temp.Text, console.lbl_analog.Text, console.lbl_batt.Text, console.lbl_status.Text, console.Text})
                  console.btn_test.PerformClick()
                  ' Test Measurement must write 1 into RAM byte 32. The calibrate test below
                  ' expects 2 and 3 in the same byte, so the value written tells the commands
                  ' apart.
                  WaitFor(Function() Memory(image, Location.RAM, 32, 1)(0) = 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub CalibrateSendsTheChosenGas()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage1)
                  ' Calibrating with the radio buttons as loaded must write 2 into RAM byte 32.
                  ' With RadioButton2 checked, it must write 3.
                  console.Button4.PerformClick()
                  WaitFor(Function() Memory(image, Location.RAM, 32, 1)(0) = 2)
                  console.RadioButton2.Checked = True
                  console.Button4.PerformClick()
                  WaitFor(Function() Memory(image, Location.RAM, 32, 1)(0) = 3)
              End Sub)
    End Sub

    <Fact>
    Public Sub SetValueWritesTheAbcPeriodAndRefusesText()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage1)
                  Assert.Equal("180", console.txt_abc_val.Text)
                  console.txt_abc_val.Text = "240"
                  console.btn_abc.PerformClick()
                  ' The period is written as two EEPROM bytes from byte 9, high byte first, so 240
                  ' arrives as 0 then 240.
                  WaitFor(Function() Memory(image, Location.EEPROM, 9, 2).SequenceEqual({0, 240}))
                  ' Text that does not parse is refused with a message. The Dialog is made before
                  ' the click because the box is modal.
                  console.txt_abc_val.Text = "two days"
                  Dim refusal As New Dialog("OK")
                  console.btn_abc.PerformClick()
                  Assert.Equal("Error. ABC Period is not of the specified length", refusal.Said)
              End Sub)
    End Sub

    <Fact>
    Public Sub PumpAndHeartbeatSaveWriteTheirSettings()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage2)
                  ' The loaded settings are pump on with length 10, and heartbeat off with value
                  ' 5.
                  Assert.Equal({"True", "10", "False", "5"}, {console.pump_enable.Checked.ToString(), console.pump_length.Text, console.heart_enable.Checked.ToString(), console.heart_value.Text})
                  console.pump_enable.Checked = False
                  console.pump_length.Text = "20"
                  console.pump_save.PerformClick()
                  console.heart_enable.Checked = True
                  console.heart_value.Text = "7"
                  console.heart_save.PerformClick()
                  ' Only the heartbeat byte, saved last, is awaited. The pump bytes at 6 and 7 are
                  ' then checked directly, which relies on the earlier save having been written by
                  ' then.
                  WaitFor(Function() Memory(image, Location.EEPROM, 80, 1)(0) = 7)
                  Assert.Equal({2, 20}, Memory(image, Location.EEPROM, 6, 2))
                  ' 300 lies outside the 0 to 255 range, so saving is refused with a message.
                  console.heart_value.Text = "300"
                  Dim refusal As New Dialog("OK")
                  console.heart_save.PerformClick()
                  Assert.Equal("Error. Please ensure your heartbeat value is between 0 and 255 seconds", refusal.Said)
              End Sub)
    End Sub

    <Fact>
    Public Sub PickingAnLedLoadsItInUnitsAndSaveWritesItScaled()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage2)
                  ' Selecting an LED loads its shape, type, units and limits. LED2 is a
                  ' temperature output in C with limits 15 and 28, and LED4 is an analog one in
                  ' mV.
                  console.ListBox1.SelectedItem = "LED2"
                  Assert.Equal({"Value < Low Limit - Goes High; Value > High Limit - Goes Low", "Temp", "C", "15", "28"}, {console.led_shape.SelectedItem, console.led_type.SelectedItem, console.units1.Text, console.led_low.Text, console.led_high.Text})
                  console.led_high.Text = "30.5"
                  ' Saving writes six EEPROM bytes from byte 102, with the limits in their scaled
                  ' integer form.
                  console.Button5.PerformClick()
                  WaitFor(Function() Memory(image, Location.EEPROM, 102, 6).SequenceEqual({1, 1, &H5, &HDC, &HB, &HEA}))
                  console.ListBox1.SelectedItem = "LED4"
                  Assert.Equal({"Ana1", "mV", "100", "2000"}, {console.led_type.SelectedItem, console.units2.Text, console.led_low.Text, console.led_high.Text})
              End Sub)
    End Sub

    <Fact>
    Public Sub AK33WithMeterId51HasNoOutputsTab()
        RunUi(Sub()
                  ' The K33-AMB image reports model K33_AMB, and for it the console removes the
                  ' outputs tab from the tab control.
                  Dim console As K33 = OpenConsole(Of K33)(SensorImage("K33-AMB.txt"))
                  Assert.Equal("K33_AMB", console.lbl_model.Text)
                  Assert.DoesNotContain(console.TabPage2, console.TabControl1.TabPages.Cast(Of TabPage))
              End Sub)
    End Sub

    <Fact>
    Public Sub LogParametersAreWrittenAndTheClockSynced()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage3)
                  Assert.Equal("Present", console.lbl_jumper.Text)
                  ' Typing a log interval updates the estimate at once: 10 gives 15:00:00.
                  console.txt_log.Text = "10"
                  Assert.Equal("15:00:00", console.txt_est_period.Text)
                  console.log_set.PerformClick()
                  console.txt_warmup_period.Focus()
                  console.txt_warmup_period.Text = "30"
                  ' Going one second back allows for lbl_time showing whole seconds, so a clock
                  ' synced now still compares at or after this mark.
                  Dim synced As Date = Date.Now.AddSeconds(-1)
                  console.btn_sync.PerformClick()
                  WaitFor(Function() CDate(console.lbl_time.Text) >= synced)
                  console.btn_warmup_period.PerformClick()
                  ' The warmup lands in EEPROM byte 8. The log interval set earlier lands in bytes
                  ' 11 and 12, high byte first, as 0 then 10.
                  WaitFor(Function() Memory(image, Location.EEPROM, 8, 1)(0) = 30)
                  Assert.Equal({0, 10}, Memory(image, Location.EEPROM, 11, 2))
              End Sub)
    End Sub

    <Fact>
    Public Sub TheLogPeriodEstimateFollowsThePollAndKeepsItsValueForText()
        RunUi(Sub()
                  Dim console As K33 = OpenK33(SensorImage("K33.txt"), Function(k33) k33.TabPage3)
                  ' The estimate is a TimeSpan string with days before the dot, here 3 days 18
                  ' hours for the image as shipped.
                  Assert.Equal("3.18:00:00", console.txt_est_period.Text)
                  ' Text that is not a number leaves the previous estimate in place.
                  console.txt_log.Text = "often"
                  Assert.Equal("3.18:00:00", console.txt_est_period.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub GetLogsFillsTheListAndWritesTheDebugFile()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage3)
                  ' The debug file is written by relative name, so the working directory is
                  ' pointed at the image's folder.
                  Environment.CurrentDirectory = Path.GetDirectoryName(image)
                  console.chk_debug.Checked = True
                  ' 100 is the highest value the progress bar reached during the read.
                  Assert.Equal(100, GetLogs(console))
                  Assert.Equal({"2026-12-01 08:00:00 (8 readings)", "2026-12-05 14:30:00 (10 readings)", "2026-12-10 06:00:00 (6 readings)"}, console.list_logs.Items.Cast(Of Object).Select(Function(log) log.ToString()))
                  ' The debug file holds the log bytes as space-separated hex text, named after
                  ' the sensor's serial.
                  Assert.StartsWith("08 1A 0C 01 08 00 00 00 3C", File.ReadAllText("Ser-10330041-LogDebug.txt"))
              End Sub)
    End Sub

    <Fact>
    Public Sub SaveLogWritesTheSelectedLogAsCsv()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim csv As String = Path.Combine(Path.GetDirectoryName(image), "log.csv")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage3)
                  GetLogs(console)
                  ' Index 2 is the third log, with six readings from 06:00:00.
                  console.list_logs.SelectedIndex = 2
                  Environment.CurrentDirectory = Path.GetDirectoryName(image)
                  ' Cancelling the save dialog must leave no csv file in the folder.
                  Dim cancel As New Dialog("Cancel")
                  console.btn_save.PerformClick()
                  Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(image), "*.csv"))
                  Dim dialog As New Dialog("Save", csv)
                  console.btn_save.PerformClick()
                  Assert.StartsWith("Ser-10330041Time-", dialog.Said)
                  Dim lines As String() = File.ReadAllLines(csv)
                  ' One header line plus one line per reading gives 1 + 6 = 7. The last reading at
                  ' 06:05:00 puts one minute between readings.
                  Assert.Equal(7, lines.Length)
                  Assert.Equal("Time,CO2(ppm),Temp(C),RH(%)", lines(0))
                  Assert.StartsWith("2026-12-10 06:05:00,", lines(6))
              End Sub)
    End Sub

    <Fact>
    Public Sub ViewLogPlotsTheSelectedLogAgainstTime()
        RunUi(Sub()
                  Dim console As K33 = OpenK33(SensorImage("K33.txt"), Function(k33) k33.TabPage3)
                  GetLogs(console)
                  console.list_logs.SelectedIndex = 1
                  console.Button1.PerformClick()
                  Dim graph As GraphTools.GraphForm = Application.OpenForms.OfType(Of GraphTools.GraphForm).Single()
                  ' Log 1 has ten readings from 14:30:00. Its tenth point at 15:15:00 is nine
                  ' steps later, 45 minutes, so the readings are 5 minutes apart. X values are
                  ' XDate day numbers, compared to 6 decimal places.
                  Dim co2 As ZedGraph.IPointList = graph.gph_log.GraphPane.CurveList("CO2").Points
                  Assert.Equal(10, co2.Count)
                  Assert.Equal(New ZedGraph.XDate(2026, 12, 5, 15, 15, 0).XLDate, co2(9).X, 6)
              End Sub)
    End Sub

    <Fact>
    Public Sub ClearLogsErasesTheRecords()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage3)
                  ' Clear shows a modal prompt, which this Dialog's timer answers with OK.
                  Dim warning As New Dialog("OK")
                  console.btn_clear.PerformClick()
                  ' The 480 bytes from byte 544 lie just past the 544-byte block that the restore
                  ' test snapshots, and all of them must read zero.
                  WaitFor(Function() Memory(image, Location.EEPROM, 544, 480).All(Function(b) b = 0))
              End Sub)
    End Sub

    <Fact>
    Public Sub AlarmsLoadScaledAndSaveWritesThemOrRefusesOutOfRange()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim console As K33 = OpenConsole(Of K33)(image)
                  ' The alarm fields load in display units: CO2 high 5, temperature high 30 and
                  ' temperature low 5.
                  Assert.Equal({"5", "30", "5"}, {console.txt_co2_high.Text, console.txt_temp_high.Text, console.txt_temp_low.Text})
                  console.txt_co2_high.Text = "1.5"
                  console.txt_temp_high.Text = "30.5"
                  console.txt_temp_low.Text = "4"
                  console.alarm_save.PerformClick()
                  ' Each of the three alarms is written as two bytes from EEPROM byte 16, in the
                  ' order CO2 high, temperature high, temperature low.
                  WaitFor(Function() Memory(image, Location.EEPROM, 16, 6).SequenceEqual({&H5, &HDC, &HB, &HEA, &H1, &H90}))
                  ' 40 is out of range, so the save is refused with a message and the Dialog
                  ' records it.
                  console.txt_co2_high.Text = "40"
                  Dim refusal As New Dialog("OK")
                  console.alarm_save.PerformClick()
                  Assert.Equal("Error. Your alarm settings are out of range.", refusal.Said)
              End Sub)
    End Sub

    <Fact>
    Public Sub SensorInformationSavesTheAddressAndRestoreTakesItBack()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  ' A snapshot of EEPROM bytes 0 to 543 is taken before anything changes. Restore
                  ' must bring every one of them back, the address byte included.
                  Dim factory As Byte() = Memory(image, Location.EEPROM, 0, 544)
                  Dim console As K33 = OpenK33(image, Function(k33) k33.TabPage4)
                  Assert.Equal({"10330041", "K33_ELG", "104"}, {console.lbl_serial.Text, console.lbl_model.Text, console.NumericUpDown2.Value.ToString()})
                  console.NumericUpDown2.Value = 50
                  console.Button3.PerformClick()
                  WaitFor(Function() Memory(image, Location.EEPROM, 1, 1)(0) = 50)
                  ' Button2 restores only after a confirmation, which this Dialog answers with
                  ' Yes.
                  Dim confirm As New Dialog("Yes")
                  console.Button2.PerformClick()
                  WaitFor(Function() Memory(image, Location.EEPROM, 0, 544).SequenceEqual(factory))
              End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectStopsTheSensorAndEndsTheProgram()
        RunUi(Sub() DisconnectEnds(Of K33)(SensorImage("K33.txt")))
    End Sub
End Class
