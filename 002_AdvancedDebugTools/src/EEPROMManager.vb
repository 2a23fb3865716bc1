' Backs up and restores a sensor's EEPROM through text .rom files that hold one line of hex bytes
' per block. Saving reads each block with GetData, retrying up to MaxTries times, and writes it as
' space-separated uppercase hex produced by ByteToHex. Loading parses each line back into bytes
' with HexToByte and sends it with SendData to an address that advances by 16. In both directions
' CheckBox1 chooses between the full range starting at address 0 and a partial layout: one block
' at address 6, then blocks starting at 80. A saved file lands at the addresses it was read from
' only when it is loaded with the same CheckBox1 setting.
Imports System
Imports System.IO
Imports SensorInterfaceLibrary
Imports ComLibrary

Public Class EEPROMManager

    Private Const MaxTries As Integer = 10

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.Filter = "String Rom File (*.rom)|*.rom"
        SaveFileDialog1.DefaultExt = ".rom"
        ' The default name comes from the sensor serial, so serial 1234 suggests "Ser-1234.rom".
        SaveFileDialog1.FileName = "Ser-" & My.Forms.Start.InterfaceScreen.ThreadedSensor._SensorInterface.Serial & ".rom"

        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Open the file
        Dim sr As New StreamWriter(SaveFileDialog1.FileName)
        Dim ptr As Integer = 0
        Try
            If (CheckBox1.Checked = True) Then
                ' The response starts as Timeout with no bytes so that the retry loop always runs
                ' at least once.
                Dim ResponseCfg As Response = New Response(Response.ECode.Timeout, Nothing)
                Dim tries As Integer = 0
                ' Each read is tried MaxTries times at most; then the backup stops and says so.
                While ResponseCfg.Code <> Response.ECode.Success
                    If tries = MaxTries Then Throw New TimeoutException()
                    tries += 1
                    ResponseCfg = My.Forms.Start.InterfaceScreen.ActualInterface.GetData(6, CommonInterface.Location.EEPROM, 2)
                End While
                sr.WriteLine(ByteToHex(ResponseCfg.Bytes))
                ' Reads the blocks at 80, 96, 112 and 128, so a partial file has five lines
                ' including the address-6 line. The last block passes 14 as the third argument
                ' where the others pass 0.
                For ptr = 80 To 128 Step 16
                    Dim response As Response = New Response(Response.ECode.Timeout, Nothing)
                    tries = 0
                    While response.Code <> Response.ECode.Success
                        If tries = MaxTries Then Throw New TimeoutException()
                        tries += 1
                        If ptr = 128 Then
                            response = My.Forms.Start.InterfaceScreen.ActualInterface.GetData(ptr, CommonInterface.Location.EEPROM, 14)
                        Else
                            response = My.Forms.Start.InterfaceScreen.ActualInterface.GetData(ptr, CommonInterface.Location.EEPROM, 0)
                        End If
                    End While
                    sr.WriteLine(ByteToHex(response.Bytes))
                Next
            Else
                ' Runs ptr from 0 to 528, so a full backup reads and writes 34 lines.
                For ptr = 0 To 528 Step 16
                    'Read it values
                    Dim response As Response = New Response(Response.ECode.Timeout, Nothing)
                    Dim tries As Integer = 0
                    While response.Code <> Response.ECode.Success
                        If tries = MaxTries Then Throw New TimeoutException()
                        tries += 1
                        response = My.Forms.Start.InterfaceScreen.ActualInterface.GetData(ptr, CommonInterface.Location.EEPROM, 0)
                    End While
                    sr.WriteLine(ByteToHex(response.Bytes))
                Next
            End If
        Catch ex As TimeoutException
            ' Lines written before the timeout stay in the file, which Finally still closes, so an
            ' incomplete .rom is left on disk. Exceptions other than TimeoutException are not
            ' caught here; the writer is still closed before they propagate.
            MsgBox("Error. The sensor does not answer. The backup is incomplete.")
        Finally
            sr.Close()
        End Try

    End Sub
    Public Function HexToByte(ByVal msg As String) As Byte()
        'remove any spaces from the string
        Dim ConvMessage As String

        ' Spaces are removed before the parity test, so "0A FF" and ByteToHex output such as
        ' "01 02 03 " pass. Odd-length input yields two zero bytes instead of throwing.
        ConvMessage = msg.Replace(" ", "")
        If (ConvMessage.Length Mod 2 = 0) Then
            'create a byte array the length of the
            'divided by 2 (Hex is 2 characters in length)
            Dim comBuffer(ConvMessage.Length / 2 - 1) As Byte
            For i = 0 To ConvMessage.Length - 1 Step 2
                ' i is always even, so i / 2 is a whole number. For example "0AFF" gives the bytes
                ' 10 and 255.
                comBuffer(i / 2) = Convert.ToByte(ConvMessage.Substring(i, 2), 16)
            Next

            Return comBuffer

        Else

            Dim comBuffer(1) As Byte
            comBuffer(0) = 0
            comBuffer(1) = 0
            Return comBuffer
        End If

    End Function

    Public Function ByteToHex(ByVal comByte As Byte()) As String
        'create a new StringBuilder object
        Dim builder As New System.Text.StringBuilder(comByte.Length * 3)
        'loop through each byte in the array
        Dim data As Byte
        ' Each byte becomes two hex digits followed by a space, so {10, 255} gives "0A FF " with a
        ' trailing space. HexToByte strips spaces, so this output reads back unchanged.
        For Each data In comByte
            'convert the byte to a string and add to the stringbuilder
            builder.Append(Convert.ToString(data, 16).PadLeft(2, "0"c).PadRight(3, " "c))
        Next
        'return the converted value
        Return builder.ToString().ToUpper()
    End Function

    Private Sub btn_load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_load.Click

        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Filter = "String Rom File (*.rom)|*.rom"
        OpenFileDialog1.DefaultExt = ".rom"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Open the file
        Using sr As New StreamReader(OpenFileDialog1.FileName)
            Dim ptr As Integer = 0

            'if eSense outputs only skip the first part. 
            If (CheckBox1.Checked = False) Then
                While sr.Peek <> -1
                    ' Writes are neither retried nor checked. Each line goes 16 above the previous
                    ' one, whatever the number of bytes on the line.
                    My.Forms.Start.InterfaceScreen.ActualInterface.SendData(ptr, CommonInterface.Location.EEPROM, HexToByte(sr.ReadLine))
                    ptr = ptr + 16
                End While
            ElseIf sr.Peek <> -1 Then
                ' Outside the full mode, the first line goes to address 6 and the following lines
                ' go to 80, 96 and so on, which matches the partial save layout. An empty file
                ' sends nothing.
                My.Forms.Start.InterfaceScreen.ActualInterface.SendData(6, CommonInterface.Location.EEPROM, HexToByte(sr.ReadLine))
                ptr = 80
                While sr.Peek <> -1
                    My.Forms.Start.InterfaceScreen.ActualInterface.SendData(ptr, CommonInterface.Location.EEPROM, HexToByte(sr.ReadLine))
                    ptr = ptr + 16
                End While
            End If
        End Using

    End Sub

    Private Sub EEPROMManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
