' Shows the connection screen on startup and, when it reports a connection click, opens the
' advanced tool window only after a matching service password.
Imports SensorInterfaceLibrary

Imports ComLibrary
Public Class Start
    ''' <summary>
    ''' Other forms, such as RawReadWrite, send data through this screen's ActualInterface.
    ''' </summary>
    Public WithEvents InterfaceScreen As New ConnectionInterface

    Private Sub Start_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        InterfaceScreen.Show()
    End Sub

    Private Sub HandleConnection(ByVal ThreadedSensor As ThreadDispatcher) Handles InterfaceScreen.ConnectionClicked

        Dim response As String = InputBox("Please enter service password: ", "Password", "")
        If response = "<SERVICE_PASSWORD>" Then
            AdvIndex.Show()
        End If

    End Sub

End Class
