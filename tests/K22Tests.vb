Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports ComLibrary
Imports SensorSDK
Imports ZedGraph

Public Class K22Tests
    ''' <summary>
    ''' Returns the graph's first curve. Each poll is expected to append one point to it.
    ''' </summary>
    Private Shared Function Points(ByVal console As K22) As IPointList
        Return console.gph_co2.GraphPane.CurveList(0).Points
    End Function

    ''' <summary>
    ''' Detects a poll by the curve growing past the count taken on entry. It therefore returns
    ''' after the next poll, not one already shown.
    ''' </summary>
    Private Shared Sub WaitForPoll(ByVal console As K22)
        Dim count As Integer = Points(console).Count
        WaitFor(Function() Points(console).Count > count)
    End Sub

    <Fact>
    Public Sub EachPollShowsTheSensorAndAddsAPoint()
        RunUi(Sub()
                  Dim image As String = SensorImage("K22.txt")
                  Dim console As K22 = OpenConsole(Of K22)(image)
                  Assert.Equal({"780", "0", "10220022", "K22"}, {console.lbl_CO2.Text, console.lbl_status.Text, console.lbl_serial.Text, console.lbl_model.Text})
                  ' Writes 3 and 32 into RAM bytes 0 and 1 of the image through a separate
                  ' interface. Read as high and low byte, they make 3 × 256 + 32 = 800, which the
                  ' next poll must show in place of 780.
                  Call New CommonInterface(image).SendData(0, CommonInterface.Location.RAM, {3, 32})
                  WaitForPoll(console)
                  Assert.Equal("800", console.lbl_CO2.Text)
                  Assert.Equal(800, Points(console)(Points(console).Count - 1).Y)
              End Sub)
    End Sub

    <Fact>
    Public Sub TheGraphScrollsToKeepTheNewestPointInA30SecondWindow()
        RunUi(Sub()
                  Dim console As K22 = OpenConsole(Of K22)(SensorImage("K22.txt"))
                  Dim scale As Scale = console.gph_co2.GraphPane.XAxis.Scale
                  ' Max is zeroed first so the check below proves the poll itself moved the axis.
                  ' After the poll, Max sits 5 beyond the newest X and Min sits 30 below Max.
                  scale.Max = 0
                  WaitForPoll(console)
                  Assert.Equal(Points(console)(Points(console).Count - 1).X + 5, scale.Max)
                  Assert.Equal(30, scale.Max - scale.Min)
              End Sub)
    End Sub

    <Fact>
    Public Sub DataloggingToAFileWritesAHeaderAndALinePerPoll()
        RunUi(Sub()
                  Dim image As String = SensorImage("K22.txt")
                  Dim csv As String = Path.Combine(Path.GetDirectoryName(image), "log.csv")
                  Dim console As K22 = OpenConsole(Of K22)(image)
                  console.TabControl1.SelectedTab = console.TabPage6
                  ' Created before the click so its timer can answer the modal save dialog. It
                  ' records the suggested name, types the csv path and clicks Save.
                  Dim dialog As New Dialog("Save", csv)
                  console.btn_browse.PerformClick()
                  Assert.StartsWith("Ser-10220022Time-", dialog.Said)
                  Assert.Equal(csv, console.txt_file_path.Text)
                  console.btn_datalog_start.PerformClick()
                  WaitForPoll(console)
                  ' The second click stops logging, so the file can be read and the button reads
                  ' Start again.
                  console.btn_datalog_start.PerformClick()
                  Dim lines As String() = File.ReadAllLines(csv)
                  Assert.Equal({"--CO2 Log Begin--", "Elapsed,System,Value(ppm)"}, lines.Take(2))
                  Assert.EndsWith(",780", lines(2))
                  Assert.Equal("Start", console.btn_datalog_start.Text)
                  ' Restarting appends a second header to the same file, at index lines.Length,
                  ' rather than overwriting it. Disconnect must then leave a reading line after
                  ' that header.
                  console.btn_datalog_start.PerformClick()
                  WaitForPoll(console)
                  console.btn_disconnect.PerformClick()
                  Assert.Equal("--CO2 Log Begin--", File.ReadAllLines(csv)(lines.Length))
                  Assert.EndsWith(",780", File.ReadAllLines(csv).Last())
              End Sub)
    End Sub

    <Fact>
    Public Sub DataloggingToAUrlPostsTheValueWhileTheFormGoesOn()
        ' Port 0 lets the system pick a free port. The probe stops at once so the HttpListener can
        ' take that port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim url As String = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Dim listener As New HttpListener
        listener.Prefixes.Add(url)
        listener.Start()
        Dim body As String = Nothing
        ' Holds the HTTP response open until the UI part ends, so the post stays unanswered while
        ' the form is checked.
        Dim answer As New Threading.ManualResetEventSlim
        Dim server = Task.Run(Sub()
                                  Dim context As HttpListenerContext = listener.GetContext()
                                  body = New StreamReader(context.Request.InputStream).ReadToEnd()
                                  answer.Wait()
                                  context.Response.Close()
                              End Sub)
        RunUi(Sub()
                  Dim console As K22 = OpenConsole(Of K22)(SensorImage("K22.txt"))
                  console.TabControl1.SelectedTab = console.TabPage6
                  console.txt_url.Text = url
                  console.btn_datalog_start.PerformClick()
                  WaitFor(Function() body IsNot Nothing)
                  ' From the moment the post arrives unanswered, a further poll must still come
                  ' within 5 seconds. This shows the form does not wait on the request.
                  Dim unanswered As Date = Date.Now
                  WaitForPoll(console)
                  Assert.InRange(Date.Now - unanswered, TimeSpan.Zero, TimeSpan.FromSeconds(5))
              End Sub)
        ' Releases the held response so the server task can finish and the listener can stop.
        answer.Set()
        server.Wait()
        listener.Stop()
        Assert.Equal("val=780", body)
    End Sub

    <Fact>
    Public Sub SavingTheAddressWritesItToTheSensor()
        RunUi(Sub()
                  Dim image As String = SensorImage("K22.txt")
                  Dim console As K22 = OpenConsole(Of K22)(image)
                  console.TabControl1.SelectedTab = console.TabPage2
                  Assert.Equal(&H68, console.NumericUpDown2.Value)
                  console.NumericUpDown2.Value = 42
                  console.Button3.PerformClick()
                  ' EEPROM byte 1 holds the address, the same byte AssertEnded watches.
                  WaitFor(Function() Memory(image, CommonInterface.Location.EEPROM, 1, 1)(0) = 42)
              End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectStopsTheSensorAndEndsTheProgram()
        RunUi(Sub() DisconnectEnds(Of K22)(SensorImage("K22.txt")))
    End Sub
End Class
