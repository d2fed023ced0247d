' SKELETON - stand-in for StansSoftwareServices.PrinterEnumerator; to be completed.
Namespace StansSoftwareServices
    Public Class PrinterEnumerator
        Public Shared Sub Fetch(ByVal printerName As String)
        End Sub
        Public Shared Function GetdmFonts() As String()
            Dim fonts(100) As String
            Return fonts
        End Function
    End Class
End Namespace
