' Stand-in for ComLibrary's serial link to a sensor, over the sensor's memory file.
Imports System.IO

''' <summary>
''' The sensor itself is not rebuilt: its stand-in is its memory, a text file of hex rows
''' ("EEPROM 0010: 0A FF ...", "RAM 0000: ...") whose path is the port. Each GetData reads the
''' file and each SendData writes it whole, so another program sees the change. The memory map
''' is in stubs/README.md.
''' </summary>
Public Class CommonInterface
    Public Enum Location
        EEPROM = 0
        RAM = 1
    End Enum

    Private Shared ReadOnly FileLock As New Object
    Private ReadOnly port As String

    Public Sub New(ByVal port As String)
        Me.port = port
    End Sub

    ''' <summary>Reads count bytes at address; a count of 0 reads one 16-byte block.</summary>
    Public Function GetData(ByVal address As Integer, ByVal location As Location, ByVal count As Integer) As Response
        If count = 0 Then count = 16
        SyncLock FileLock
            Dim memory As Byte()() = Load()
            If memory Is Nothing Then Return New Response(Response.ECode.Timeout, Nothing)
            If address < 0 OrElse address + count > memory(location).Length Then Return New Response(Response.ECode.BadAddress, Nothing)
            Dim bytes(count - 1) As Byte
            Array.Copy(memory(location), address, bytes, 0, count)
            Return New Response(Response.ECode.Success, bytes)
        End SyncLock
    End Function

    Public Function SendData(ByVal address As Integer, ByVal location As Location, ByVal bytes As Byte()) As Response
        SyncLock FileLock
            Dim memory As Byte()() = Load()
            If memory Is Nothing Then Return New Response(Response.ECode.Timeout, Nothing)
            If address < 0 OrElse address + bytes.Length > memory(location).Length Then Return New Response(Response.ECode.BadAddress, Nothing)
            Array.Copy(bytes, 0, memory(location), address, bytes.Length)
            Save(memory)
            Return New Response(Response.ECode.Success, bytes)
        End SyncLock
    End Function

    ''' <summary>The EEPROM and RAM from the file's rows, or Nothing where the file can't be read.</summary>
    Private Function Load() As Byte()()
        Dim memory As Byte()() = {New Byte() {}, New Byte() {}}
        Try
            For Each line As String In File.ReadAllLines(port)
                Dim parts As String() = line.Split(New Char() {" "c, ":"c}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length < 2 OrElse Not [Enum].IsDefined(GetType(Location), parts(0)) Then Continue For
                Dim space As Integer = [Enum].Parse(GetType(Location), parts(0))
                Dim address As Integer = Convert.ToInt32(parts(1), 16)
                If memory(space).Length < address + parts.Length - 2 Then ReDim Preserve memory(space)(address + parts.Length - 3)
                For i As Integer = 2 To parts.Length - 1
                    memory(space)(address + i - 2) = Convert.ToByte(parts(i), 16)
                Next
            Next
        Catch ex As Exception
            Return Nothing
        End Try
        Return memory
    End Function

    ''' <summary>Writes every row to a temporary file that then takes the file's place.</summary>
    Private Sub Save(ByVal memory As Byte()())
        Dim rows As New List(Of String)
        For space As Integer = 0 To 1
            For address As Integer = 0 To memory(space).Length - 1 Step 16
                Dim row As New List(Of String)
                For i As Integer = address To Math.Min(address + 16, memory(space).Length) - 1
                    row.Add(memory(space)(i).ToString("X2"))
                Next
                rows.Add(CType(space, Location).ToString() & " " & address.ToString("X4") & ": " & String.Join(" ", row))
            Next
        Next
        File.WriteAllLines(port & ".tmp", rows)
        File.Replace(port & ".tmp", port, Nothing)
    End Sub
End Class
