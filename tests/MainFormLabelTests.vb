Imports System.Drawing
Imports System.Reflection

''' <summary>The main window's own load, save and recent-label paths, on forms that are never shown.</summary>
Public Class MainFormLabelTests
    ''' <summary>
    ''' Looks up a non-public instance method by this name and invokes it with args. If no method
    ''' has that name, the name is treated as a field, so one helper reads fields, writes fields and
    ''' calls methods.
    ''' </summary>
    Private Shared Function Member(form As frmCalrelinMain, name As String, ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim m As MethodInfo = GetType(frmCalrelinMain).GetMethod(name, flags)
        If m IsNot Nothing Then Return m.Invoke(form, args)
        Dim f As FieldInfo = GetType(frmCalrelinMain).GetField(name, flags)
        ' Passing a value writes the field first, so a write call returns the value just stored.
        If args.Length > 0 Then f.SetValue(form, args(0))
        Return f.GetValue(form)
    End Function

    Private Shared Function EditedLabel(name As String, text As String) As frmCalrelinMain
        Dim form As New frmCalrelinMain
        Member(form, "_currentLabel", name)
        ' "12R" is the sheet name that the reopened form must show again in its status label.
        Member(form, "_currentForm", "12R")
        ' The text is set before the modified flag is cleared below, because setting it raises the
        ' flag.
        form.LabelContentsRTB.Text = text
        ' Typing marks the label modified; these start from a label as stored.
        Member(form, "_fileModified", False)
        Return form
    End Function

    <Fact>
    Public Sub SavedLabelOpensWithTextSizeColourAndBackground()
        Dim root As String = NewDataFolder()
        Dim picture As String = Path.Combine(root, "back.png")
        Using b As New Bitmap(8, 8)
            b.Save(picture)
        End Using
        Dim form As frmCalrelinMain = EditedLabel("SHIRT", "Wash at 30")
        ' Ten points becomes "\fs20" because RTF sizes are in half-points (10 × 2 = 20). The
        ' reopened form must rebuild both the table and the code from storage.
        Member(form, "UpdateStandardFontTable", "~Draft 10cpi~", New Font(FontFamily.GenericMonospace, 10))
        Member(form, "_dotMatrix", 1)
        Member(form, "_background", picture)
        ' The layout is set before saving so that the reopened picture box can only get Stretch
        ' from the stored label.
        form.WriteLabelPB.BackgroundImageLayout = ImageLayout.Stretch
        ' Saves under "SHIRT", the name EditedLabel gave. A separate form then loads it, so every
        ' value checked below has come through storage.
        Member(form, "SaveFile")

        Dim opened As New frmCalrelinMain
        Member(opened, "LoadLabelFromDB", "SHIRT")
        Assert.Equal("Wash at 30", opened.LabelContentsRTB.Text.TrimEnd())
        ' The expected panel width is 4.5 inches at the form's horizontal DPI, so at 96 DPI it is
        ' 432 pixels.
        Dim dpi As Single = opened.CreateGraphics().DpiX
        Assert.Equal(CInt(4.5 * dpi), opened.LabelFormPanel.Width)
        Assert.Equal(Color.RoyalBlue, opened.LabelFormPanel.BackColor)
        Assert.NotNull(opened.WriteLabelPB.BackgroundImage)
        Assert.Equal(ImageLayout.Stretch, opened.WriteLabelPB.BackgroundImageLayout)
        Assert.Equal("{\fTABLE0\fnil ~Draft 10cpi~;}", Member(opened, "_fontTable1"))
        Assert.Equal("\fs20", Member(opened, "_fontCode1"))
        Assert.Equal("12R", opened.ToolStripStatusLabel2.Text)
        ' Loading sets the editor text, yet the label must not come back marked as changed.
        Assert.False(CBool(Member(opened, "_fileModified")))
    End Sub

    <Fact>
    Public Sub ClosingWithChangesSavesTheLabel()
        NewDataFolder()
        ' Storing "old text" first means the close path must overwrite an existing label rather
        ' than create one.
        Member(EditedLabel("SOCK", "old text"), "SaveFile")
        Dim form As frmCalrelinMain = EditedLabel("SOCK", "new text")
        Member(form, "_fileModified", True)
        ' Calls the closing handler directly with a user-initiated close, which is what the form's
        ' closing event would pass.
        Member(form, "ConfirmSaveOnClose", form, New FormClosingEventArgs(CloseReason.UserClosing, False))

        Dim stored As New clsCareLabel
        Dim rtb As New RichTextBox
        stored.ReadLabel("SOCK")
        ' Rendering the stored RTF in a RichTextBox lets the stored label be compared as plain
        ' text.
        rtb.Rtf = stored.RTF_Text
        Assert.Equal("new text", rtb.Text.TrimEnd())
        ' Exactly one "SOCK" in the list shows that saving on close replaced the label instead of
        ' adding a second entry.
        Assert.Equal(1, New clsCareLabel().GetLabelsList().Count(Function(n) n = "SOCK"))
    End Sub

    <Fact>
    Public Sub EmptyRecentSlotClearsTheCurrentLabel()
        NewDataFolder()
        Dim form As frmCalrelinMain = EditedLabel("SHIRT", "text")
        form.Label2.Text = cNoLabel
        ' Label2 is passed as the sender, so the handler takes the empty-slot text from the
        ' clicked label.
        Member(form, "OpenRecentLabel", form.Label2, EventArgs.Empty)
        ' Both the current label and the current form are expected to equal cNoForm.
        Assert.Equal(cNoForm, Member(form, "_currentLabel"))
        Assert.Equal(cNoForm, Member(form, "_currentForm"))
        Assert.False(form.PrintTSB.Enabled)
    End Sub
End Class
