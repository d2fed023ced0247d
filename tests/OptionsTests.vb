Imports System.Reflection
Imports App.Reporting

Public Class OptionsTests
    ''' <summary>
    ''' Searches nested controls too and takes the first match. If nothing matches, indexing the
    ''' empty result throws, so a renamed control fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Form, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Writes an options file as the program does (new file, then update) holding a calibration and a recent label.</summary>
    Private Shared Sub WriteOptions(root As String)
        ' Units 1 and calibration 5 are the values the later saves must keep unless a screen
        ' changes them.
        Dim opts As New clsUserOptionsFile With {.CalVal = 5, .VarCount = 4, .Units = 1, .RecentLabel1 = "Shirt"}
        opts.WriteNewOptionsFile()
        opts.UpdateOptionsFile()
    End Sub

    <Fact>
    Public Sub OptionsFileRoundTrip()
        Dim root As String = NewDataFolder()
        Dim opts As New clsUserOptionsFile
        ' The file is created and read back before values are set, following the program's own
        ' order.
        opts.WriteNewOptionsFile()
        opts.ReadOptionsFile()
        ReportGridHelper.LabelsFormsPath = root
        opts.CalVal = 5 : opts.VarCount = 4 : opts.RecentLabel1 = "Shirt" : opts.FromCut = "C7" : opts.ISelect = 1
        opts.UpdateOptionsFile()
        ' Both update calls run before the reread, and the checks cover values set through each of
        ' them.
        opts.UpdateSelections()

        Dim back As New clsUserOptionsFile
        Assert.True(back.ReadOptionsFile())
        ' The shared path must still equal the root after the options are read back.
        Assert.Equal(root, ReportGridHelper.LabelsFormsPath)
        Assert.Equal({5, 4, 1}, {back.CalVal, back.VarCount, back.ISelect})
        Assert.Equal({"Shirt", "C7"}, {back.RecentLabel1, back.FromCut})
    End Sub

    <Fact>
    Public Sub OptionsScreenSaveKeepsControlsAndSheets()
        Dim root As String = NewDataFolder()
        WriteOptions(root)
        Dim typed As String = Path.Combine(root, "labels")
        Directory.CreateDirectory(typed)
        ' The typed folder gets a copy of the template ending in a marker comment. The final check
        ' shows that saving the screen keeps an existing sheet file there.
        File.WriteAllText(Path.Combine(typed, "Form_Template.xml"), File.ReadAllText(Path.Combine(root, "Form_Template.xml")) & "<!--user-->")

        Using f As New frmOptionsScreen
            f.Show()
            Find(Of TextBox)(f, "TextBoxLabelsForms").Text = typed
            Find(Of NumericUpDown)(f, "NumericUpDown1").Value = 7
            Find(Of RadioButton)(f, "RadioButtonMM").Checked = True
            Dim med As MaskedTextBox = Find(Of MaskedTextBox)(f, "MaskedTextCareMed")
            med.Text = "12"
            ' Leaving the masked box is not simulated, so its leave handler is called directly to
            ' commit the 12.
            GetType(frmOptionsScreen).GetMethod("OnCareMaskLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {med, EventArgs.Empty})
            ' Button1 saves the screen.
            Find(Of Button)(f, "Button1").PerformClick()
        End Using

        Dim back As New clsUserOptionsFile
        Assert.True(back.ReadOptionsFile())
        Assert.Equal(typed, ReportGridHelper.LabelsFormsPath)
        ' Choosing millimetres stores Units 2, while the calibration of 5 from WriteOptions
        ' survives.
        Assert.Equal({7, 12, 2, 5}, {back.VarCount, back.CareMed, CInt(back.Units), CInt(back.CalVal)})
        Assert.Equal("Shirt", back.RecentLabel1)
        Assert.EndsWith("<!--user-->", File.ReadAllText(Path.Combine(typed, "Form_Template.xml")))
    End Sub

    <Fact>
    Public Sub DotMatrixFontsAreSavedWithTheirScreenPointsAndShownAgain()
        NewDataFolder()
        Dim opts As New clsUserOptionsFile With {.DotMatrix = "DotMatrix"}
        opts.WriteNewOptionsFile()
        opts.UpdateOptionsFile()
        ' The screen lists the fonts of the DotMatrix queue's PPD (stubs/DotMatrix.ppd, installed by .ci/run).
        Using f As New frmOptionsScreen
            f.Show()
            ' The printing tab is selected before any fonts are picked.
            Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPrinting")
            For Each name As String In {"Courier17cpi", "Roman10cpi"}
                ' Each font is selected in ListBox1 and added with Button3. The order chosen
                ' becomes PrinterFont1 and PrinterFont2.
                Find(Of ListBox)(f, "ListBox1").SelectedItem = name
                Find(Of Button)(f, "Button3").PerformClick()
            Next
            Find(Of Button)(f, "Button1").PerformClick()
        End Using

        Dim back As New clsUserOptionsFile
        Assert.True(back.ReadOptionsFile())
        Assert.Equal({"Courier17cpi", "Roman10cpi"}, {back.PrinterFont1, back.PrinterFont2})
        ' Seventeen characters per inch take a smaller screen font than ten.
        Assert.True(0 < back.ScreenPoints1 AndAlso back.ScreenPoints1 < back.ScreenPoints2)
        Using f As New frmOptionsScreen
            f.Show()
            ' A newly opened screen must list the saved fonts again, in the same order.
            Assert.Equal({"Courier17cpi", "Roman10cpi"}, Find(Of ListBox)(f, "ListBox2").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationSaveKeepsOtherOptions()
        Dim root As String = NewDataFolder()
        WriteOptions(root)
        Using f As New frmRulerCalibrationForm
            Find(Of NumericUpDown)(f, "CalibrationUpDown").Value = -3
            ' The OK handler is called directly, so -3 is saved with no window shown.
            GetType(frmRulerCalibrationForm).GetMethod("CalibrationOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            ' A centimetre scale whose offset cancels the (bitmap's 96) DPI has no step: painting it must end.
            f.Units = 1
            f.CalVal = -96
            Using canvas As New Drawing.Bitmap(50, 50), g As Drawing.Graphics = Drawing.Graphics.FromImage(canvas)
                Dim paint As Action = Sub() GetType(frmRulerCalibrationForm).GetMethod("frmRulerCalibrationForm_Paint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, New PaintEventArgs(g, f.ClientRectangle)})
                ' Painting runs on a task and is given 10 seconds. A paint that never finishes
                ' makes Wait return False instead of stalling the run.
                Assert.True(Threading.Tasks.Task.Run(paint).Wait(10000))
            End Using
        End Using

        Dim back As New clsUserOptionsFile
        Assert.True(back.ReadOptionsFile())
        ' The Units and CalVal set for painting come after the save and are not written, so the
        ' file holds -3 with the other options unchanged.
        Assert.Equal({-3, 4, 1}, {CInt(back.CalVal), back.VarCount, CInt(back.Units)})
        Assert.Equal("Shirt", back.RecentLabel1)
    End Sub
End Class
