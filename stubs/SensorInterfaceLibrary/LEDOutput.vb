' Stand-in for SensorInterfaceLibrary's LEDOutput: how one LED follows a reading.
Public Structure LEDOutput
    ''' <summary>The reading an LED follows, in the order of K33's led_type items.</summary>
    Public Enum Input
        CO2
        Temp
        RH
        MixingRatio
        Ana1
    End Enum

    Public LowCO2 As Integer
    Public HighCO2 As Integer
    Public GShape As Integer
    Public SInput As Input
End Structure
