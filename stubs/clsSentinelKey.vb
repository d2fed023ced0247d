' Stand-in for clsSentinelKey, the hardware (Sentinel) key's API used by frmOptionsScreen and clsPrintingRoutines.
' No key is fitted here: every call answers with a non-zero code and leaves the value it was given as it was.
Public Class clsSentinelKey
    Implements IDisposable
    Private Const NoKey As Integer = 1

    Public Sub New()
    End Sub
    Public Function SFNTGetLicense(ByVal developerId As Integer, ByVal softwareKey As Byte(), ByVal licenseId As Integer, ByVal flags As Integer) As Integer
        Return NoKey
    End Function
    Public Function SFNTReadInteger(ByVal feature As Integer, ByRef value As Integer) As Integer
        Return NoKey
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
