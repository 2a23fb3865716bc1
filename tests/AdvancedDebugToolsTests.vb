Imports System.IO
Imports AdvancedDebugTools
Imports ComLibrary.CommonInterface

Public Class AdvancedDebugToolsTests
    Private Const Password As String = "<SERVICE_PASSWORD>"

    ''' <summary>Starts the program, connects and gives the service password.</summary>
    Private Function OpenAdvIndex(ByVal image As String) As AdvIndex
        AdvancedDebugTools.My.MyProject.Forms.Start.Show()
        ' The dialog answer is set up before Connect, because the password is asked during the
        ' connection.
        Dim asked As New Dialog("OK", Password)
        Connect(image)
        ' Single throws unless exactly one AdvIndex is open, so the helper also fails if the index
        ' opened twice or not at all.
        Return Application.OpenForms.OfType(Of AdvIndex).Single()
    End Function

    Private Function OpenManager(ByVal image As String) As EEPROMManager
        OpenAdvIndex(image).btn_eeprom.PerformClick()
        Return Application.OpenForms.OfType(Of EEPROMManager).Single()
    End Function

    ''' <summary>
    ''' BitConverter gives "AA-BB"; swapping dashes for spaces and adding one trailing space gives
    ''' "AA BB ", the exact form of a backup line.
    ''' </summary>
    Private Shared Function Hex(ByVal bytes As Byte()) As String
        Return BitConverter.ToString(bytes).Replace("-", " ") & " "
    End Function

    <Fact>
    Public Sub OnlyTheServicePasswordOpensTheIndex()
        RunUi(Sub()
                  Dim start As Start = AdvancedDebugTools.My.MyProject.Forms.Start
                  start.Show()
                  Dim image As String = SensorImage("K33.txt")
                  Dim wrong As New Dialog("OK", "guess")
                  Connect(image)
                  ' A wrong password must leave no AdvIndex open.
                  Assert.Empty(Application.OpenForms.OfType(Of AdvIndex))
                  ' The stub ConnectionInterface hides itself after connecting, so it has to be
                  ' shown again before the second attempt.
                  start.InterfaceScreen.Show()
                  Dim right As New Dialog("OK", Password)
                  Connect(image)
                  Assert.True(Application.OpenForms.OfType(Of AdvIndex).Single().Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub SavingABackupWritesTheWholeEepromToTheFile()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim backup As String = Path.Combine(Path.GetDirectoryName(image), "backup.rom")
                  Dim manager As EEPROMManager = OpenManager(image)
                  Dim dialog As New Dialog("Save", backup)
                  manager.btn_save.PerformClick()
                  ' The save dialog is expected to offer a file name built from the connected
                  ' sensor's serial.
                  Assert.Equal("Ser-10330041.rom", dialog.Said)
                  Dim lines As String() = File.ReadAllLines(backup)
                  ' 34 lines of 16 bytes is 544 bytes, the configuration area that SensorWorker
                  ' copies as ConfigSize.
                  Assert.Equal(34, lines.Length)
                  For block As Integer = 0 To 33
                      Assert.Equal(Hex(Memory(image, Location.EEPROM, block * 16, 16)), lines(block))
                  Next
                  ' With the image deleted, the stub CommonInterface cannot load the file and
                  ' every read returns Timeout. The second save must therefore report the error
                  ' instead of writing a partial backup.
                  File.Delete(image)
                  Dim again As New Dialog("Save", backup & ".2")
                  Dim refusal As New Dialog("OK")
                  manager.btn_save.PerformClick()
                  Assert.Equal("Error. The sensor does not answer. The backup is incomplete.", refusal.Said)
              End Sub)
    End Sub

    <Fact>
    Public Sub LoadingAFileWritesItsLinesIntoTheEeprom()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  Dim rom As String = Path.Combine(Path.GetDirectoryName(image), "other.rom")
                  ' Line b holds 16 copies of b + 1, so after loading, address a should hold a \
                  ' 16 + 1. For example, address 17 holds 2.
                  File.WriteAllLines(rom, Enumerable.Range(0, 34).Select(Function(block) Hex(Enumerable.Repeat(CByte(block + 1), 16).ToArray())))
                  Dim manager As EEPROMManager = OpenManager(image)
                  Dim dialog As New Dialog("Open", rom)
                  manager.btn_load.PerformClick()
                  Assert.Equal(Enumerable.Range(0, 544).Select(Function(address) CByte(address \ 16 + 1)), Memory(image, Location.EEPROM, 0, 544))
              End Sub)
    End Sub

    <Fact>
    Public Sub OutputsOnlyBackupsHoldAddress6And80To141()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  ' Bytes 0 to 5 are kept so that the end of the test can check that an
                  ' outputs-only load leaves them untouched.
                  Dim configuration As Byte() = Memory(image, Location.EEPROM, 0, 6)
                  Dim backup As String = Path.Combine(Path.GetDirectoryName(image), "outputs.rom")
                  Dim manager As EEPROMManager = OpenManager(image)
                  manager.CheckBox1.Checked = True
                  Dim saved As New Dialog("Save", backup)
                  manager.btn_save.PerformClick()
                  ' The outputs-only file is 2 bytes from address 6, then 80 to 141 in rows
                  ' starting at 80, 96, 112 and 128. The last row is 14 bytes long, because 128 +
                  ' 14 = 142.
                  Assert.Equal({Hex(Memory(image, Location.EEPROM, 6, 2)), Hex(Memory(image, Location.EEPROM, 80, 16)), Hex(Memory(image, Location.EEPROM, 96, 16)), Hex(Memory(image, Location.EEPROM, 112, 16)), Hex(Memory(image, Location.EEPROM, 128, 14))}, File.ReadAllLines(backup))

                  ' These lines are shorter than the rows they replace. The assertions below
                  ' expect each line to start at its row's address (6, 80, 96, 112, 128) whatever
                  ' its length.
                  File.WriteAllLines(backup, {"AA BB ", "01 02 ", "03 ", "04 ", "05 06 "})
                  Dim loaded As New Dialog("Open", backup)
                  manager.btn_load.PerformClick()
                  Assert.Equal({&HAA, &HBB}, Memory(image, Location.EEPROM, 6, 2))
                  Assert.Equal({1, 2}, Memory(image, Location.EEPROM, 80, 2))
                  Assert.Equal({3, 4, 5, 6}, {Memory(image, Location.EEPROM, 96, 1)(0), Memory(image, Location.EEPROM, 112, 1)(0), Memory(image, Location.EEPROM, 128, 1)(0), Memory(image, Location.EEPROM, 129, 1)(0)})
                  Assert.Equal(configuration, Memory(image, Location.EEPROM, 0, 6))
              End Sub)
    End Sub

    <Fact>
    Public Sub RawWriteWritesTheTypedBytesIntoTheChosenMemory()
        RunUi(Sub()
                  Dim image As String = SensorImage("K33.txt")
                  OpenAdvIndex(image).btn_raw.PerformClick()
                  Dim raw As RawReadWrite = Application.OpenForms.OfType(Of RawReadWrite).Single()
                  raw.TextBox1.Text = "0A FF 10"
                  ' The address is typed in decimal, since "200" is checked at EEPROM address 200.
                  raw.TextBox2.Text = "200"
                  raw.ComboBox1.SelectedItem = "EEPROM"
                  raw.Button1.PerformClick()
                  Assert.Equal({&HA, &HFF, &H10}, Memory(image, Location.EEPROM, 200, 3))
                  ' Hex without spaces is accepted too: "0102" becomes the two bytes 1 and 2.
                  raw.TextBox1.Text = "0102"
                  raw.TextBox2.Text = "40"
                  raw.ComboBox1.SelectedItem = "RAM"
                  raw.Button1.PerformClick()
                  Assert.Equal({1, 2}, Memory(image, Location.RAM, 40, 2))
              End Sub)
    End Sub

    <Fact>
    Public Sub HexToByteReadsSpacedHexAndTurnsAnOddLengthIntoTwoZeros()
        ' HexToByte is called on a form that was never shown or connected, so it needs no sensor.
        Dim manager As New EEPROMManager
        Assert.Equal({&HA, &HFF}, manager.HexToByte("0A FF"))
        Assert.Equal({1, 2, 3}, manager.HexToByte("01 02 03 "))
        ' Three characters do not fail; they give two zero bytes, so an odd-length entry would
        ' write zeros rather than be refused.
        Assert.Equal({0, 0}, manager.HexToByte("ABC"))
    End Sub
End Class
