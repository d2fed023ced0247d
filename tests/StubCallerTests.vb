' Two tests drive code behind the stubs: one runs the licence checks while the key stub answers
' every call with a non-zero code, the other reads printer fonts from a PPD file under
' CUPS_SERVERROOT.
Imports System.Reflection
Imports App.Reporting

Public Class StubCallerTests
    <Fact>
    Public Sub NoDongleLeavesDemoMode()
        ReportGridHelper.IsPrinting = False
        NativeMethods.RunChecks()
        NativeMethods.VerifyLicense(0)
        Assert.True(ReportGridHelper.IsPrinting)
    End Sub

    <Fact>
    Public Sub PrinterFontsComeFromThePpd()
        Dim root As String = NewDataFolder()
        Directory.CreateDirectory(Path.Combine(root, "ppd"))
        ' The DefaultFont line does not start with "*Font ", so only Courier and Helvetica-Bold
        ' count, and the list must hold just these two, with no blank slots.
        File.WriteAllLines(Path.Combine(root, "ppd", "LabelPrinter.ppd"),
            {"*PPD-Adobe: ""4.3""", "*DefaultFont: Courier", "*Font Courier: Standard ""(002.004S)"" Standard ROM", "*Font Helvetica-Bold: Standard ""(001.007S)"" Standard ROM"})
        Environment.SetEnvironmentVariable("CUPS_SERVERROOT", root)
        Try
            Using form As New frmOptionsScreen
                form.DMPrinterTB.Text = " LabelPrinter "
                GetType(frmOptionsScreen).GetMethod("LoadPrinterFonts", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
                Assert.Equal({"Courier", "Helvetica-Bold"}, form.ListBox1.Items.Cast(Of String)().ToArray())
            End Using
        Finally
            ' Cleared in Finally so that later tests fall back to /etc/cups.
            Environment.SetEnvironmentVariable("CUPS_SERVERROOT", Nothing)
        End Try
    End Sub
End Class
