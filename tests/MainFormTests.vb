Imports System.Drawing
Imports System.Reflection
Imports App.Reporting

''' <summary>The main window's menu items, buttons and context menus, clicked as the designer joins them.</summary>
Public Class MainFormTests
    ''' <summary>
    ''' Non-public instance members, shared by Field, SetField and the direct reflection calls
    ''' below.
    ''' </summary>
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Reads a private field of the main form by name.
    ''' </summary>
    Private Shared Function Field(main As frmCalrelinMain, name As String) As Object
        Return GetType(frmCalrelinMain).GetField(name, Members).GetValue(main)
    End Function

    ''' <summary>
    ''' Writes a private field, so a test can set up state without going through the designer
    ''' controls.
    ''' </summary>
    Private Shared Sub SetField(main As frmCalrelinMain, name As String, value As Object)
        GetType(frmCalrelinMain).GetField(name, Members).SetValue(main, value)
    End Sub

    ''' <summary>Runs act, from the message loop of a modal window, on the first shown window of type T.</summary>
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T))
        ' Declared before the lambda is assigned so that the lambda can refer to itself and unhook
        ' itself.
        Dim handler As EventHandler = Nothing
        handler = Sub(s, e)
                      ' Idle keeps firing while the modal window's message loop runs. Until a
                      ' visible T exists the handler returns and waits for a later idle event.
                      Dim window As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                      If window Is Nothing Then Return
                      ' Unhooked before act runs, so act runs only once even if later idle events
                      ' fire while it is running.
                      RemoveHandler Application.Idle, handler
                      act(window)
                  End Sub
        ' Must be hooked before the click that opens the modal window, because that click blocks
        ' until the window closes.
        AddHandler Application.Idle, handler
    End Sub

    <Fact>
    Public Sub NewLabelDialogChoicesReachTheEditor()
        NewDataFolder()
        ' Takes the first non-empty sheet name from those in the data folder.
        Dim formName As String = New clsCareForm().GetFormsList().First(Function(n) n <> "")
        Using main As New frmCalrelinMain
            main.LabelContentsRTB.Text = "previous label"
            ' A dot-matrix label's font table, as LoadLabelFromDB leaves it.
            SetField(main, "_fontTable1", "{\fTABLE1\fnil Roman10cpi;}")
            SetField(main, "_fontCode1", "\fs20")
            ' The dialog handler is queued before NewTSB is clicked, because the click blocks
            ' until the dialog closes.
            WhenShown(Of DialogNewLabel)(Sub(d)
                                             d.ComboNewForm.Text = formName
                                             d.TextBoxLabelName.Text = "NEW1"
                                             ' Enabled explicitly because PerformClick does
                                             ' nothing on a button that is disabled.
                                             d.OK_Button.Enabled = True
                                             d.OK_Button.PerformClick()
                                         End Sub)
            main.NewTSB.PerformClick()
            Assert.Equal("NEW1", Field(main, "_currentLabel"))
            Assert.Equal(formName, main.ToolStripStatusLabel2.Text)
            Assert.Equal("", main.LabelContentsRTB.Text)
            Assert.Equal("180", Field(main, "_lineSpacing"))
            ' Starting a new label must empty the dot-matrix font table and code that were set
            ' above.
            Assert.Equal({"", ""}, {Field(main, "_fontTable1"), Field(main, "_fontCode1")})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentLabelAndClearsTheEditor()
        NewDataFolder()
        ' A label with empty RTF and form is enough to put "DEL1" in the labels list.
        Dim label As New clsCareLabel With {.RTF_Text = "", .LabelForm = ""}
        label.SaveNewLabel("DEL1")
        Using main As New frmCalrelinMain
            SetField(main, "_currentLabel", "DEL1")
            main.LabelContentsRTB.Text = "label text"
            ' The main form is never shown, so the first visible Form is the confirmation window.
            ' Setting its DialogResult to Yes closes it as if Yes were pressed.
            WhenShown(Of Form)(Sub(question) question.DialogResult = DialogResult.Yes)
            main.DeleteMenuItem.PerformClick()
            Assert.DoesNotContain("DEL1", New clsCareLabel().GetLabelsList())
            Assert.Equal("", main.LabelContentsRTB.Text)
            ' After the delete the emptied editor must not count as unsaved.
            Assert.False(CBool(Field(main, "_fileModified")))
        End Using
    End Sub

    <Fact>
    Public Sub PrintOpensThePrintWindowForTheCurrentLabel()
        NewDataFolder()
        Dim printed As String = Nothing
        Using main As New frmCalrelinMain
            SetField(main, "_currentLabel", "LBL1")
            ' The print window is closed inside the handler so that PrintTSB.PerformClick can
            ' return. Its label is captured before the close.
            WhenShown(Of frmPrintNormal)(Sub(p)
                                             printed = p.CurrentLabel
                                             p.Close()
                                         End Sub)
            main.PrintTSB.PerformClick()
        End Using
        Assert.Equal("LBL1", printed)
    End Sub

    <Fact>
    Public Sub ScheduleOpensThePrintWindowWithTheChosenQuantity()
        NewDataFolder()
        Dim cutOffered As Boolean = True
        Dim printed As String = Nothing
        Dim quantity As Object = Nothing
        Using main As New frmCalrelinMain
            SetField(main, "_currentLabel", "LBL1")
            ' Two handlers are queued. The quantity window appears first; the print window opens
            ' once it has been answered.
            WhenShown(Of frmGridInputField)(Sub(g)
                                                cutOffered = g.IntfCutRB.Enabled
                                                g.QuantityRB.Checked = True
                                                g.MaskedTextBoxQuantity.Text = "3"
                                                g.ButtonOK.PerformClick()
                                            End Sub)
            WhenShown(Of frmPrintNormal)(Sub(p)
                                             printed = p.CurrentLabel
                                             ' The quantity typed as "3" must arrive in the first
                                             ' cell of the first grid row, where it is read as a
                                             ' Long.
                                             quantity = p.DataGridViewPrintNormal.Rows(0).Cells(0).Value
                                             p.Close()
                                         End Sub)
            main.PrintSchedMI.PerformClick()
        End Using
        ' The hardware key's stand-in refuses, so the cut selection is not offered.
        Assert.False(cutOffered)
        Assert.Equal("LBL1", printed)
        Assert.Equal(3L, CLng(quantity))
    End Sub

    <Fact>
    Public Sub ModeItemsShowTheModeChosen()
        Using main As New frmCalrelinMain
            ' Each toolbar button checks its own mode item and unchecks the other.
            main.GraphicsTSB.PerformClick()
            Assert.True(main.GraphicModeMI.Checked And Not main.TextModeMI.Checked)
            main.TextTSB.PerformClick()
            Assert.True(main.TextModeMI.Checked And Not main.GraphicModeMI.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CanvasMenuActsOnTheCaretLine()
        Using main As New frmCalrelinMain
            Dim rtb As RichTextBoxEx = main.LabelContentsRTB
            ' This menu belongs to Panel1, not to the rich text box.
            Dim menu As ContextMenuStrip = main.Panel1.ContextMenuStrip
            ' Offsets: A is 0, its line break 1, B 2. Cutting at 2 removes "B" with its break.
            ' Pasting at 0 puts "B" and a break before A. The next offset 2 is then "A", which is
            ' deleted. After that, offset 2 is "C", and inserting adds an empty line before it.
            rtb.Text = "A" & vbLf & "B" & vbLf & "C"
            rtb.Select(2, 0)
            menu.Items("CutLineMenuItem").PerformClick()
            Assert.Equal("A" & vbLf & "C", rtb.Text)
            rtb.Select(0, 0)
            menu.Items("PasteLineMenuItem").PerformClick()
            Assert.Equal("B" & vbLf & "A" & vbLf & "C", rtb.Text)
            rtb.Select(2, 0)
            menu.Items("DeleteLineMenuItem").PerformClick()
            Assert.Equal("B" & vbLf & "C", rtb.Text)
            rtb.Select(2, 0)
            menu.Items("InsertLineItem").PerformClick()
            Assert.Equal("B" & vbLf & vbLf & "C", rtb.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InsertVariableOnePutsItsPlaceholderAtTheCaret()
        Using main As New frmCalrelinMain
            main.LabelContentsRTB.Text = "Size: "
            ' Offset 6 is the end of "Size: ", so the placeholder must be appended.
            main.LabelContentsRTB.Select(6, 0)
            CType(main.LabelContentsRTB.ContextMenuStrip.Items("InsertVariableToolStripMenuItem"), ToolStripMenuItem).DropDownItems("VAR1ToolStripMenuItem").PerformClick()
            ' The expected placeholder is whatever StringTable returns for key 161945.
            Assert.Equal("Size: " & StringTable.GetString(161945), main.LabelContentsRTB.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StyleButtonsToggleTheirOwnStyle()
        Using main As New frmCalrelinMain
            Dim rtb As RichTextBoxEx = main.LabelContentsRTB
            rtb.Text = "abc"
            ' The flag is cleared after setting the text so that the next check can only be
            ' satisfied by the italic click.
            SetField(main, "_fileModified", False)
            rtb.SelectAll()
            main.FontItalTSB.PerformClick()
            Assert.True(rtb.SelectionFont.Italic And Not rtb.SelectionFont.Underline And Not rtb.SelectionFont.Bold)
            Assert.True(CBool(Field(main, "_fileModified")))
            main.FontBoldTSB.PerformClick()
            ' Bold is added while italic stays on: each button changes only its own style.
            Assert.True(rtb.SelectionFont.Bold And rtb.SelectionFont.Italic)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultItalicIsNotTakenForUnderline()
        NewDataFolder()
        Using main As New frmCalrelinMain
            ' The default sheet is set to a real sheet name from the data folder.
            SetField(main, "_defaultForm", New clsCareForm().GetFormsList().First(Function(n) n <> ""))
            ' Mono lists this family several times.
            SetField(main, "_fontName", FontFamily.GenericSansSerif.Name)
            SetField(main, "_fontPoints", 10.0F)
            ' The flag is given as a Short (1S). ApplyLabelFont builds the editor font from these
            ' fields, and the Style string is printed if the check fails.
            SetField(main, "_fontItalic", 1S)
            GetType(frmCalrelinMain).GetMethod("ApplyLabelFont", Members).Invoke(main, Nothing)
            Assert.True(main.LabelContentsRTB.Font.Italic And Not main.LabelContentsRTB.Font.Underline, main.LabelContentsRTB.Font.Style.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheTextMarksTheLabelModified()
        Using main As New frmCalrelinMain
            ' Inserting through SelectedText acts like typing, so it must both flag the change and
            ' enable Save.
            main.LabelContentsRTB.SelectedText = "x"
            Assert.True(CBool(Field(main, "_fileModified")))
            Assert.True(main.SaveTSB.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub KeysLeaveTheSelectedText()
        Using main As New frmCalrelinMain
            Dim rtb As RichTextBoxEx = main.LabelContentsRTB
            rtb.Text = "Line 1" & vbLf & "Line 2"
            rtb.Select(7, 6)
            For Each key As Keys In {Keys.Control Or Keys.C, Keys.Right, Keys.Shift Or Keys.Left}
                ' OnKeyDown is protected, so it is reached by reflection. Copy, Right and
                ' Shift+Left must leave both the text and the selection as they were.
                GetType(Control).GetMethod("OnKeyDown", Members).Invoke(rtb, {New KeyEventArgs(key)})
            Next
            Assert.Equal("Line 1" & vbLf & "Line 2", rtb.Text)
            Assert.Equal("Line 2", rtb.SelectedText)
        End Using
    End Sub

    <Fact>
    Public Sub CancelInOpenLeavesNoLabelChosen()
        NewDataFolder()
        Using main As New frmCalrelinMain
            ' Open shows DialogNewLabel. Cancelling it must leave no label and no sheet set.
            WhenShown(Of DialogNewLabel)(Sub(d) d.Cancel_Button.PerformClick())
            main.OpenTSB.PerformClick()
            Assert.True(String.IsNullOrEmpty(CStr(Field(main, "_currentLabel"))))
            Assert.True(String.IsNullOrEmpty(CStr(Field(main, "_currentForm"))))
        End Using
    End Sub
End Class
