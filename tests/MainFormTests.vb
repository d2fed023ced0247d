Imports System.Drawing
Imports System.Reflection
Imports App.Reporting

''' <summary>The main window's menu items, buttons and context menus, clicked as the designer joins them.</summary>
Public Class MainFormTests
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A control or menu item of the main form, by its designer name.</summary>
    Private Shared Function Item(Of T)(main As frmCalrelinMain, name As String) As T
        Return CType(GetType(frmCalrelinMain).GetProperty(name, Members).GetValue(main), T)
    End Function

    Private Shared Function Field(main As frmCalrelinMain, name As String) As Object
        Return GetType(frmCalrelinMain).GetField(name, Members).GetValue(main)
    End Function

    Private Shared Sub SetField(main As frmCalrelinMain, name As String, value As Object)
        GetType(frmCalrelinMain).GetField(name, Members).SetValue(main, value)
    End Sub

    Private Shared Function Find(Of T As Control)(window As Form, name As String) As T
        Return CType(window.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs act, from the message loop of a modal window, on the first shown window of type T.</summary>
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim handler As EventHandler = Nothing
        handler = Sub(s, e)
                      Dim window As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                      If window Is Nothing Then Return
                      RemoveHandler Application.Idle, handler
                      act(window)
                  End Sub
        AddHandler Application.Idle, handler
    End Sub

    <Fact>
    Public Sub NewLabelDialogChoicesReachTheEditor()
        NewDataFolder()
        Dim formName As String = New clsCareForm().GetFormsList().First(Function(n) n <> "")
        Using main As New frmCalrelinMain
            Item(Of RichTextBoxEx)(main, "LabelContentsRTB").Text = "previous label"
            WhenShown(Of DialogNewLabel)(Sub(d)
                                             Find(Of ComboBox)(d, "ComboNewForm").Text = formName
                                             Find(Of TextBox)(d, "TextBoxLabelName").Text = "NEW1"
                                             Find(Of Button)(d, "OK_Button").Enabled = True
                                             Find(Of Button)(d, "OK_Button").PerformClick()
                                         End Sub)
            Item(Of ToolStripButton)(main, "NewTSB").PerformClick()
            Assert.Equal("NEW1", Field(main, "_currentFileName"))
            Assert.Equal(formName, Item(Of ToolStripStatusLabel)(main, "ToolStripStatusLabel2").Text)
            Assert.Equal("", Item(Of RichTextBoxEx)(main, "LabelContentsRTB").Text)
            Assert.Equal("180", Field(main, "_labelTitle"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentLabelAndClearsTheEditor()
        NewDataFolder()
        Dim label As New clsCareLabel With {.RTF_Text = "", .LabelForm = ""}
        label.SaveNewLabel("DEL1")
        Using main As New frmCalrelinMain
            SetField(main, "_currentFileName", "DEL1")
            Item(Of RichTextBoxEx)(main, "LabelContentsRTB").Text = "label text"
            WhenShown(Of Form)(Sub(question) question.DialogResult = DialogResult.Yes)
            Item(Of ToolStripMenuItem)(main, "DeleteMenuItem").PerformClick()
            Assert.DoesNotContain("DEL1", New clsCareLabel().GetLabelsList())
            Assert.Equal("", Item(Of RichTextBoxEx)(main, "LabelContentsRTB").Text)
            Assert.False(CBool(Field(main, "_fileModified")))
        End Using
    End Sub

    <Fact>
    Public Sub PrintOpensThePrintWindowForTheCurrentLabel()
        NewDataFolder()
        Dim printed As String = Nothing
        Using main As New frmCalrelinMain
            SetField(main, "_currentFileName", "LBL1")
            WhenShown(Of frmPrintNormal)(Sub(p)
                                             printed = p.CurrentLabel
                                             p.Close()
                                         End Sub)
            Item(Of ToolStripButton)(main, "PrintTSB").PerformClick()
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
            SetField(main, "_currentFileName", "LBL1")
            WhenShown(Of frmGridInputField)(Sub(g)
                                                cutOffered = Find(Of RadioButton)(g, "IntfCutRB").Enabled
                                                Find(Of RadioButton)(g, "QuantityRB").Checked = True
                                                Find(Of MaskedTextBox)(g, "MaskedTextBoxQuantity").Text = "3"
                                                Find(Of Button)(g, "ButtonOK").PerformClick()
                                            End Sub)
            WhenShown(Of frmPrintNormal)(Sub(p)
                                             printed = p.CurrentLabel
                                             quantity = Find(Of DataGridView)(p, "DataGridViewPrintNormal").Rows(0).Cells(0).Value
                                             p.Close()
                                         End Sub)
            Item(Of ToolStripMenuItem)(main, "PrintSchedMI").PerformClick()
        End Using
        ' The hardware key's stand-in refuses, so the cut selection is not offered.
        Assert.False(cutOffered)
        Assert.Equal("LBL1", printed)
        Assert.Equal(3L, CLng(quantity))
    End Sub

    <Fact>
    Public Sub ModeItemsShowTheModeChosen()
        Using main As New frmCalrelinMain
            Item(Of ToolStripButton)(main, "GraphicsTSB").PerformClick()
            Assert.True(Item(Of ToolStripMenuItem)(main, "GraphicModeMI").Checked)
            Assert.False(Item(Of ToolStripMenuItem)(main, "TextModeMI").Checked)
            Item(Of ToolStripButton)(main, "TextTSB").PerformClick()
            Assert.False(Item(Of ToolStripMenuItem)(main, "GraphicModeMI").Checked)
            Assert.True(Item(Of ToolStripMenuItem)(main, "TextModeMI").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CanvasMenuActsOnTheCaretLine()
        Using main As New frmCalrelinMain
            Dim rtb As RichTextBoxEx = Item(Of RichTextBoxEx)(main, "LabelContentsRTB")
            Dim menu As ContextMenuStrip = Item(Of Panel)(main, "Panel1").ContextMenuStrip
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
            Dim rtb As RichTextBoxEx = Item(Of RichTextBoxEx)(main, "LabelContentsRTB")
            rtb.Text = "Size: "
            rtb.Select(6, 0)
            CType(rtb.ContextMenuStrip.Items("InsertVariableToolStripMenuItem"), ToolStripMenuItem).DropDownItems("VAR1ToolStripMenuItem").PerformClick()
            Assert.Equal("Size: " & StringTable.GetString(161945), rtb.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StyleButtonsToggleTheirOwnStyle()
        Using main As New frmCalrelinMain
            Dim rtb As RichTextBoxEx = Item(Of RichTextBoxEx)(main, "LabelContentsRTB")
            rtb.Text = "abc"
            rtb.SelectAll()
            Item(Of ToolStripButton)(main, "FontItalTSB").PerformClick()
            Assert.True(rtb.SelectionFont.Italic And Not rtb.SelectionFont.Underline And Not rtb.SelectionFont.Bold)
            Item(Of ToolStripButton)(main, "FontBoldTSB").PerformClick()
            Assert.True(rtb.SelectionFont.Bold And rtb.SelectionFont.Italic)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultItalicIsNotTakenForUnderline()
        NewDataFolder()
        Using main As New frmCalrelinMain
            SetField(main, "_clipboardText", New clsCareForm().GetFormsList().First(Function(n) n <> ""))
            SetField(main, "_pictureFileName", FontFamily.GenericSansSerif.Name)
            SetField(main, "_rulerScale", 10.0F)
            SetField(main, "_marginRight", 1S)
            GetType(frmCalrelinMain).GetMethod("ApplyLabelFont", Members).Invoke(main, Nothing)
            Dim font As Font = Item(Of RichTextBoxEx)(main, "LabelContentsRTB").Font
            Assert.True(font.Italic And Not font.Underline, font.Style.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheTextMarksTheLabelModified()
        Using main As New frmCalrelinMain
            Item(Of RichTextBoxEx)(main, "LabelContentsRTB").SelectedText = "x"
            Assert.True(CBool(Field(main, "_fileModified")))
            Assert.True(Item(Of ToolStripButton)(main, "SaveTSB").Enabled)
        End Using
    End Sub
End Class
