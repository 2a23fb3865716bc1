' Stand-in for SensorInterfaceLibrary's connection dialog.
Imports ComLibrary

''' <summary>
''' The port is the path of a sensor image (see stubs/README.md). Connect opens it, starts a
''' ThreadDispatcher, raises ConnectionClicked and hides the dialog.
''' </summary>
Public Class ConnectionInterface
    Public Event ConnectionClicked(ByVal ThreadedSensor As ThreadDispatcher)
    Public Property ThreadedSensor As ThreadDispatcher
    Public Property ActualInterface As CommonInterface

    Private Sub btn_connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_connect.Click
        If txt_port.Text = "" Then
            MsgBox("Please enter the port of your sensor.")
            Exit Sub
        End If
        Dim port As New CommonInterface(txt_port.Text)
        Try
            ThreadedSensor = New ThreadDispatcher(port)
        Catch ex As Exception
            MsgBox("Could not open " & txt_port.Text & ": " & ex.Message)
            Exit Sub
        End Try
        ActualInterface = port
        RaiseEvent ConnectionClicked(ThreadedSensor)
        Hide()
    End Sub

    ''' <summary>Closing the dialog only hides it, so that it can be shown again.</summary>
    Private Sub ConnectionInterface_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
