''' <summary>
''' Checks that a new data folder already holds the default sheet template file.
''' </summary>
Public Class SmokeTests
    <Fact>
    Public Sub DefaultSheetsAreWritten()
        Dim root As String = NewDataFolder()
        Assert.True(File.Exists(Path.Combine(root, "Form_Template.xml")))
    End Sub
End Class
