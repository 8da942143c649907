' Stand-in for the licence-key decoder, whose key format is not part of this program's files.
' It refuses every key, so the program stays in evaluation mode.
Public Class CLicense

    Public Enum PribeRoProducts
        ThumbPrint
    End Enum

    ''' <summary>
    ''' Refuses every key; the serial number and product are left as they were.
    ''' </summary>
    Public Function DecodeLicenseKey(ByVal strLicenseKey As String, ByRef strSerialNumber As String, ByRef Product As PribeRoProducts) As Boolean
        Return False
    End Function
End Class
