' Stand-in for StansSoftwareServices.PrinterEnumerator, which lists a printer's resident fonts (frmOptionsScreen).
' Here they are the "*Font" lines of the printer's CUPS PPD file, $CUPS_SERVERROOT/ppd/<printer>.ppd
' (CUPS_SERVERROOT defaults to /etc/cups); a printer with no PPD or no fonts gives blank slots only.
Namespace StansSoftwareServices
    Public Class PrinterEnumerator
        Private Shared _fonts As New List(Of String)

        Public Shared Sub Fetch(ByVal printerName As String)
            _fonts.Clear()
            Dim ppd As String = Path.Combine(If(Environment.GetEnvironmentVariable("CUPS_SERVERROOT"), "/etc/cups"), "ppd", printerName & ".ppd")
            If Not File.Exists(ppd) Then Return
            ' A line such as *Font Courier-Bold: Standard "(002.004S)" Standard ROM names the font Courier-Bold.
            For Each line As String In File.ReadAllLines(ppd)
                If line.StartsWith("*Font ") Then _fonts.Add(line.Substring(6).Split(":"c)(0).Trim())
            Next
        End Sub

        Public Shared Function GetdmFonts() As String()
            ' At least 100 slots, as the options screen reads slots 0 to 99; unused slots stay blank.
            Dim fonts(Math.Max(100, _fonts.Count)) As String
            _fonts.CopyTo(fonts)
            Return fonts
        End Function
    End Class
End Namespace
