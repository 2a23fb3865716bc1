''' <summary>
''' The index of the service tools, shown once the service password is right.
''' </summary>
Public Class AdvIndex

    Private Sub btn_eeprom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_eeprom.Click
        EEPROMManager.Show()
    End Sub

    Private Sub btn_raw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_raw.Click
        RawReadWrite.Show()
    End Sub
End Class
