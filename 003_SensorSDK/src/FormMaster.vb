''' <summary>
''' A console for one kind of sensor: Show opens it on the connected sensor.
''' </summary>
Public Interface FormMaster
    Sub Show(ByRef Sensor As SensorInterfaceLibrary.ThreadDispatcher)
End Interface
