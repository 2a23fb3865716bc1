Imports System.IO
Imports System.Threading
Imports ComLibrary
Imports SensorInterfaceLibrary

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the programs' forms as a user would, against a copy of a shipped sensor image.
''' </summary>
Friend Module Ui
    ''' <summary>
    ''' Runs a test on a thread of its own, so that it gets its own default forms and message
    ''' queue, then stops the sensors and closes the forms that it left.
    ''' </summary>
    Sub RunUi(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         test()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         CloseAll()
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The program hangs.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub CloseAll()
        Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        For Each screen As ConnectionInterface In forms.OfType(Of ConnectionInterface)
            If screen.ThreadedSensor IsNot Nothing Then screen.ThreadedSensor.ForceStop()
        Next
        Pump(300)
        For Each form As Form In forms
            form.Dispose()
        Next
    End Sub

    ''' <summary>Copies a shipped sensor image into a new temporary folder.</summary>
    Function SensorImage(ByVal name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sensors", name), Path.Combine(folder, name))
        Return Path.Combine(folder, name)
    End Function

    Function Memory(ByVal image As String, ByVal location As CommonInterface.Location, ByVal address As Integer, ByVal count As Integer) As Byte()
        Return New CommonInterface(image).GetData(address, location, count).Bytes
    End Function

    ''' <summary>Types the image's path into the shown connection dialog and connects.</summary>
    Function Connect(ByVal image As String) As ConnectionInterface
        Dim screen As ConnectionInterface = Application.OpenForms.OfType(Of ConnectionInterface).Single(Function(form) form.Visible)
        screen.txt_port.Text = image
        screen.btn_connect.PerformClick()
        Return screen
    End Function

    ''' <summary>Opens SensorSDK from its Start form on the image and waits for the first poll.</summary>
    Function OpenConsole(Of T As Form)(ByVal image As String) As T
        SensorSDK.My.MyProject.Forms.Start.Show()
        Connect(image)
        Dim console As T = Application.OpenForms.OfType(Of T).Single()
        WaitFor(Function() console.Controls.Find("lbl_serial", True)(0).Text <> "")
        Return console
    End Function

    ''' <summary>Disconnect, in SensorSDK's console on the image, ends the program.</summary>
    Sub DisconnectEnds(Of T As Form)(ByVal image As String)
        Dim console As T = OpenConsole(Of T)(image)
        Dim sensor As ThreadDispatcher = SensorSDK.My.MyProject.Forms.Start.InterfaceScreen.ThreadedSensor
        CType(console.Controls.Find("btn_disconnect", True)(0), Button).PerformClick()
        AssertEnded(sensor, image)
    End Sub

    ''' <summary>The program has ended, and its sensor runs no more jobs.</summary>
    Sub AssertEnded(ByVal sensor As ThreadDispatcher, ByVal image As String)
        Assert.Empty(Application.OpenForms)
        Dim before As Byte = Memory(image, CommonInterface.Location.EEPROM, 1, 1)(0)
        sensor.AddJob(New TaskAttributes("SetI2CAddress", New Object() {before + 1}))
        Thread.Sleep(500)
        Assert.Equal(before, Memory(image, CommonInterface.Location.EEPROM, 1, 1)(0))
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Pumps the forms' messages until the condition holds, for 10 s at most.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not condition()
            If Date.Now > until Then Throw New TimeoutException("The condition did not come true.")
            Pump(20)
        End While
    End Sub
End Module

''' <summary>
''' Answers the next modal dialog that has the button named, from a timer: types the text given
''' into its text box, if any, and clicks the button. Said is what it showed: a message box's
''' message, else the text its box held.
''' </summary>
Friend Class Dialog
    Public Said As String
    Private ReadOnly button As String
    Private ReadOnly typed As String
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal button As String, Optional ByVal typed As String = Nothing)
        Me.button = button
        Me.typed = typed
        timer.Start()
    End Sub

    Private Sub Answer() Handles timer.Tick
        Dim shown As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(form) form.Modal)
        Dim target As Button = shown?.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = button)
        If target Is Nothing Then Exit Sub
        timer.Stop()
        Dim message As Reflection.FieldInfo = shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim box As Control = shown.Controls.Cast(Of Control).FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList))
        If message IsNot Nothing Then
            Said = message.GetValue(shown)
        ElseIf box IsNot Nothing Then
            Said = box.Text
        End If
        If typed IsNot Nothing Then box.Text = typed
        target.PerformClick()
    End Sub
End Class
