' Stand-in for SensorInterfaceLibrary's Log: one log record read from the sensor.
Public Class Log
    Public ReadOnly Property StartTime As Date
    ''' <summary>Seconds between two readings.</summary>
    Public ReadOnly Property Interval As Integer
    Public ReadOnly Property CO2 As New List(Of Integer)
    Public ReadOnly Property Temp As New List(Of Double)
    Public ReadOnly Property RH As New List(Of Double)

    Public Sub New(ByVal startTime As Date, ByVal interval As Integer)
        Me.StartTime = startTime
        Me.Interval = interval
    End Sub

    Public Function TimeOf(ByVal reading As Integer) As Date
        Return StartTime.AddSeconds(reading * Interval)
    End Function

    Public Function ToCSV() As String
        Dim csv As New System.Text.StringBuilder("Time,CO2(ppm),Temp(C),RH(%)" & vbCrLf)
        For i As Integer = 0 To CO2.Count - 1
            csv.Append(TimeOf(i).ToString("yyyy-MM-dd HH:mm:ss") & "," & CO2(i) & "," & Temp(i) & "," & RH(i) & vbCrLf)
        Next
        Return csv.ToString()
    End Function

    Public Overrides Function ToString() As String
        Return StartTime.ToString("yyyy-MM-dd HH:mm:ss") & " (" & CO2.Count & " readings)"
    End Function
End Class
