Imports SensorInterfaceLibrary

Public Class Start
    Public WithEvents InterfaceScreen As New ConnectionInterface

    Private Sub Start_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        InterfaceScreen.Show()
    End Sub

    ''' <summary>
    ''' Opens the K22 console for a K22 and the K33 console for the K33 types.
    ''' </summary>
    Private Sub HandleConnection(ByVal ThreadedSensor As ThreadDispatcher) Handles InterfaceScreen.ConnectionClicked
        Dim console As FormMaster = K33
        If ThreadedSensor.MeterID = ThreadDispatcher.SensorType.K22 Then
            console = K22
        End If
        console.Show(ThreadedSensor)
    End Sub

End Class
