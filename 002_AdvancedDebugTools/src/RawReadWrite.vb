' Converts the hex text in TextBox1 to bytes and sends it with TextBox2's text through the Start
' form's active interface, passing 0 when EEPROM is selected and 1 otherwise.
Imports ComLibrary.CommonInterface


Public Class RawReadWrite

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedItem = "EEPROM" Then
            Start.InterfaceScreen.ActualInterface.SendData(TextBox2.Text, 0, EEPROMManager.HexToByte(TextBox1.Text))
        Else
            Start.InterfaceScreen.ActualInterface.SendData(TextBox2.Text, 1, EEPROMManager.HexToByte(TextBox1.Text))
        End If

    End Sub
End Class
