' Stand-in for SensorInterfaceLibrary's IK33: the K33 readings and settings that the forms show.
Public Interface IK33
    Property Temp As Double
    Property RH As Double
    Property Jumper As Boolean
    Property Time As Date
    Property Analog1 As Double
    Property VBatt As Double
    Property WarmupPeriod As Integer
    Property ABC As Integer
    Property LogPeriod As Integer
    Property CO2High As Integer
    Property TempHigh As Integer
    Property TempLow As Integer
    Property PumpPeriod As Integer
    Property PumpEnabled As Boolean
    Property HeartEnabled As Boolean
    Property HeartBeat As Integer
    Property LEDOne As LEDOutput
    Property LEDTwo As LEDOutput
    Property LEDThree As LEDOutput
    Property LEDFour As LEDOutput
    Property Logs As List(Of Log)
End Interface
