Imports BasicUsageExample
Imports SensorInterfaceLibrary

Public Class BasicUsageExampleTests
    Private Function OpenForm1() As Form1
        Dim main As Form1 = BasicUsageExample.My.MyProject.Forms.Form1
        main.Show()
        main.Button1.PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub ConnectingAK33ShowsItsReadingsAtEachTick()
        RunUi(Sub()
                  Dim main As Form1 = OpenForm1()
                  Connect(SensorImage("K33.txt"))
                  ' Set after connecting, so the readings refresh every 100 ms, well inside
                  ' WaitFor's 10-second limit.
                  main.Timer1.Interval = 100
                  WaitFor(Function() main.co2.Text = "612 ppm")
                  Assert.Equal("22.35 C", main.temp.Text)
                  Assert.Equal("41.2 %", main.rh.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub ConnectingAK22AsksForAK33AndEnds()
        RunUi(Sub()
                  OpenForm1()
                  Dim image As String = SensorImage("K22.txt")
                  ' This must exist before Connect. The connect click shows the message box
                  ' modally, and only this Dialog's timer, already running, can answer it from
                  ' inside that modal loop.
                  Dim message As New Dialog("OK")
                  Dim sensor As ThreadDispatcher = Connect(image).ThreadedSensor
                  Assert.Equal("Please connect a K33 sensor for this demo.", message.Said)
                  AssertEnded(sensor, image)
              End Sub)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramBeforeAndAfterAConnection()
        RunUi(Sub()
                  OpenForm1().Button2.PerformClick()
                  Assert.Empty(Application.OpenForms)
              End Sub)
        ' This is a second RunUi run on its own thread, so the exit after connecting starts from a
        ' fresh default Form1.
        RunUi(Sub()
                  Dim main As Form1 = OpenForm1()
                  Dim image As String = SensorImage("K33.txt")
                  Dim sensor As ThreadDispatcher = Connect(image).ThreadedSensor
                  main.Button2.PerformClick()
                  AssertEnded(sensor, image)
              End Sub)
    End Sub
End Class
