' Stand-in for ComLibrary's Response: what the sensor answered to one read or write.
Public Class Response
    Public Enum ECode
        Success
        Timeout
        BadAddress
    End Enum

    Public ReadOnly Property Code As ECode
    Public ReadOnly Property Bytes As Byte()

    Public Sub New(ByVal code As ECode, ByVal bytes As Byte())
        Me.Code = code
        Me.Bytes = bytes
    End Sub
End Class
