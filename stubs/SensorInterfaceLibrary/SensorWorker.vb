' Stand-in for SensorInterfaceLibrary's SensorWorker, which does the sensor's jobs.
Imports System.IO
Imports ComLibrary
Imports ComLibrary.CommonInterface

''' <summary>
''' Each public Sub is a job that the ThreadDispatcher runs by its name; every value is read
''' from, and every setting written to, the sensor's memory through the CommonInterface (map in
''' stubs/README.md). A failed access throws, and the dispatcher reports it as a TaskFailure.
''' </summary>
Public Class SensorWorker
    Implements IK33

    Private Const ConfigSize As Integer = 544
    Private Const LogEnd As Integer = 1024

    Private ReadOnly port As CommonInterface
    ''' <summary>The configuration (EEPROM 0..543) as it was when the sensor connected.</summary>
    Private ReadOnly factory As Byte()

    Public Event ProgressChanged(ByVal percent As Integer)

    Public Property MeterID As Integer
    Public Property CO2 As Integer
    Public Property Serial As String
    Public Property ErrorCode As Integer
    Public Property I2CAddress As Integer
    Public Property Temp As Double Implements IK33.Temp
    Public Property RH As Double Implements IK33.RH
    Public Property Jumper As Boolean Implements IK33.Jumper
    Public Property Time As Date Implements IK33.Time
    Public Property Analog1 As Double Implements IK33.Analog1
    Public Property VBatt As Double Implements IK33.VBatt
    Public Property WarmupPeriod As Integer Implements IK33.WarmupPeriod
    Public Property ABC As Integer Implements IK33.ABC
    Public Property LogPeriod As Integer Implements IK33.LogPeriod
    Public Property CO2High As Integer Implements IK33.CO2High
    Public Property TempHigh As Integer Implements IK33.TempHigh
    Public Property TempLow As Integer Implements IK33.TempLow
    Public Property PumpPeriod As Integer Implements IK33.PumpPeriod
    Public Property PumpEnabled As Boolean Implements IK33.PumpEnabled
    Public Property HeartEnabled As Boolean Implements IK33.HeartEnabled
    Public Property HeartBeat As Integer Implements IK33.HeartBeat
    Public Property LEDOne As LEDOutput Implements IK33.LEDOne
    Public Property LEDTwo As LEDOutput Implements IK33.LEDTwo
    Public Property LEDThree As LEDOutput Implements IK33.LEDThree
    Public Property LEDFour As LEDOutput Implements IK33.LEDFour
    Public Property Logs As New List(Of Log) Implements IK33.Logs

    Public Sub New(ByVal port As CommonInterface)
        Me.port = port
        factory = Read(Location.EEPROM, 0, ConfigSize)
        Poll()
    End Sub

    Public Sub Poll()
        Dim ram As Byte() = Read(Location.RAM, 0, 18)
        Dim config As Byte() = Read(Location.EEPROM, 0, 120)
        MeterID = config(0)
        I2CAddress = config(1)
        Serial = (CLng(config(2)) * 16777216 + CLng(config(3)) * 65536 + config(4) * 256 + config(5)).ToString()
        PumpEnabled = (config(6) And 1) <> 0
        HeartEnabled = (config(6) And 2) <> 0
        PumpPeriod = config(7)
        WarmupPeriod = config(8)
        ABC = Word(config, 9)
        LogPeriod = Word(config, 11)
        CO2High = Word(config, 16)
        TempHigh = Word(config, 18)
        TempLow = Word(config, 20)
        HeartBeat = config(80)
        LEDOne = Led(config, 1)
        LEDTwo = Led(config, 2)
        LEDThree = Led(config, 3)
        LEDFour = Led(config, 4)
        ReadGas(ram)
        ErrorCode = ram(6)
        Jumper = ram(7) <> 0
        Time = New Date(2000 + ram(8), ram(9), ram(10), ram(11), ram(12), ram(13))
        Analog1 = Word(ram, 14) / 1000
        VBatt = Word(ram, 16) / 1000
    End Sub

    ''' <summary>Asks the sensor for a measurement, then reads it.</summary>
    Public Sub TestReading()
        Write(Location.RAM, 32, 1)
        ReadGas(Read(Location.RAM, 0, 6))
    End Sub

    Public Sub Calibrate(ByVal gas As String)
        Write(Location.RAM, 32, New Dictionary(Of String, Byte) From {{"Air", 2}, {"N2", 3}}(gas))
    End Sub

    Public Sub SetI2CAddress(ByVal address As Integer)
        Write(Location.EEPROM, 1, CByte(address))
    End Sub

    Public Sub SetABC(ByVal hours As Integer)
        Write(Location.EEPROM, 9, WordBytes(hours))
    End Sub

    Public Sub SetSleepPeriod(ByVal seconds As Integer)
        Write(Location.EEPROM, 11, WordBytes(seconds))
    End Sub

    Public Sub SetWarmUpPeriod(ByVal seconds As Byte)
        Write(Location.EEPROM, 8, seconds)
    End Sub

    Public Sub SetAlarms(ByVal co2High As Short, ByVal tempHigh As Short, ByVal tempLow As Short)
        Write(Location.EEPROM, 16, WordBytes(co2High).Concat(WordBytes(tempHigh)).Concat(WordBytes(tempLow)).ToArray())
    End Sub

    Public Sub SyncTime()
        Dim now As Date = Date.Now
        Write(Location.RAM, 8, CByte(now.Year - 2000), CByte(now.Month), CByte(now.Day), CByte(now.Hour), CByte(now.Minute), CByte(now.Second))
    End Sub

    Public Sub UpdatePump(ByVal enabled As Boolean, ByVal seconds As Byte)
        Write(Location.EEPROM, 6, SetFlag(1, enabled), seconds)
    End Sub

    Public Sub UpdateHeart(ByVal enabled As Boolean, ByVal seconds As Byte)
        Write(Location.EEPROM, 6, SetFlag(2, enabled))
        Write(Location.EEPROM, 80, seconds)
    End Sub

    ''' <summary>LED 1..4 takes 6 bytes at 96 + 6 * (position - 1): shape, input, low, high.</summary>
    Public Sub Save_LED(ByVal position As Integer, ByVal led As LEDOutput)
        If position < 1 OrElse position > 4 Then Throw New ArgumentOutOfRangeException("position", position, "There is no LED" & position & ".")
        Dim bytes As Byte() = {CByte(led.GShape), CByte(led.SInput)}
        Write(Location.EEPROM, 90 + 6 * position, bytes.Concat(WordBytes(led.LowCO2)).Concat(WordBytes(led.HighCO2)).ToArray())
    End Sub

    ''' <summary>
    ''' Reads the log records after the configuration. Each is a count of readings, the start
    ''' time (year - 2000, month, day, hour, minute, second), the interval in seconds and then
    ''' the readings (CO2, temperature and humidity in hundredths); a count of 0 ends them.
    ''' </summary>
    Public Sub GetLogs(ByVal debug As Boolean)
        Dim area As New List(Of Byte)
        For address As Integer = ConfigSize To LogEnd - 1 Step 16
            area.AddRange(Read(Location.EEPROM, address, 16))
            RaiseEvent ProgressChanged((address + 16 - ConfigSize) * 100 \ (LogEnd - ConfigSize))
        Next
        If debug Then File.WriteAllText("Ser-" & Serial & "-LogDebug.txt", String.Join(" ", area.Select(Function(b) b.ToString("X2"))))
        Dim found As New List(Of Log)
        Dim record As Integer = 0
        Dim bytes As Byte() = area.ToArray()
        While record < bytes.Length AndAlso bytes(record) > 0
            Dim log As New Log(New Date(2000 + bytes(record + 1), bytes(record + 2), bytes(record + 3), bytes(record + 4), bytes(record + 5), bytes(record + 6)), Word(bytes, record + 7))
            For reading As Integer = record + 9 To record + 3 + 6 * bytes(record) Step 6
                log.CO2.Add(Word(bytes, reading))
                log.Temp.Add(Word(bytes, reading + 2) / 100)
                log.RH.Add(Word(bytes, reading + 4) / 100)
            Next
            found.Add(log)
            record += 9 + 6 * bytes(record)
        End While
        Logs = found
    End Sub

    Public Sub ClearLogs()
        For address As Integer = ConfigSize To LogEnd - 1 Step 16
            Write(Location.EEPROM, address, New Byte(15) {})
            RaiseEvent ProgressChanged((address + 16 - ConfigSize) * 100 \ (LogEnd - ConfigSize))
        Next
    End Sub

    ''' <summary>Writes back the configuration read when the sensor connected.</summary>
    Public Sub Restore()
        Write(Location.EEPROM, 0, factory)
        Poll()
    End Sub

    Private Sub ReadGas(ByVal ram As Byte())
        CO2 = Word(ram, 0)
        Temp = Word(ram, 2) / 100
        RH = Word(ram, 4) / 100
    End Sub

    Private Function Led(ByVal config As Byte(), ByVal position As Integer) As LEDOutput
        Dim at As Integer = 90 + 6 * position
        Return New LEDOutput With {.GShape = config(at), .SInput = config(at + 1), .LowCO2 = Word(config, at + 2), .HighCO2 = Word(config, at + 4)}
    End Function

    ''' <summary>The output flags at EEPROM 6 with one flag set or cleared.</summary>
    Private Function SetFlag(ByVal flag As Byte, ByVal enabled As Boolean) As Byte
        Dim flags As Byte = Read(Location.EEPROM, 6, 1)(0)
        Return If(enabled, flags Or flag, flags And Not flag)
    End Function

    Private Function Read(ByVal location As Location, ByVal address As Integer, ByVal count As Integer) As Byte()
        Dim response As Response = port.GetData(address, location, count)
        If response.Code <> Response.ECode.Success Then Throw New IOException(response.Code.ToString())
        Return response.Bytes
    End Function

    Private Sub Write(ByVal location As Location, ByVal address As Integer, ByVal ParamArray bytes As Byte())
        Dim response As Response = port.SendData(address, location, bytes)
        If response.Code <> Response.ECode.Success Then Throw New IOException(response.Code.ToString())
    End Sub

    ''' <summary>A signed 16-bit value, high byte first.</summary>
    Private Shared Function Word(ByVal bytes As Byte(), ByVal index As Integer) As Integer
        Return BitConverter.ToInt16(New Byte() {bytes(index + 1), bytes(index)}, 0)
    End Function

    Private Shared Function WordBytes(ByVal value As Integer) As Byte()
        Dim bytes As Byte() = BitConverter.GetBytes(CShort(value))
        Return New Byte() {bytes(1), bytes(0)}
    End Function
End Class
