' SKELETON - stand-in for the hardware key's API; to be completed.
Public Class clsSentinelKey
    Implements IDisposable
    Public Function SFNTGetLicense(ByVal developerId As Integer, ByVal softwareKey As Byte(), ByVal licenseId As Integer, ByVal flags As Integer) As Integer
        Return 1
    End Function
    Public Function SFNTReadInteger(ByVal feature As Integer, ByRef value As Integer) As Integer
        Return 1
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
