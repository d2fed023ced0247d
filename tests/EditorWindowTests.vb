Imports System.Xml.Linq

Public Class EditorWindowTests
    ''' <summary>
    ''' Clicks the button and answers the message box it shows, from a timer that ticks inside the
    ''' box's modal loop.
    ''' </summary>
    Private Shared Sub ClickAndAnswer(ByVal button As Button, ByVal answer As DialogResult)
        ' The flag proves the box really appeared; if the click showed none, the assertion below
        ' fails.
        Dim answered As Boolean
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' The box is found by the name of its type, because that type
                                   ' is not public.
                                   Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                   If box IsNot Nothing Then
                                       ' The timer is stopped first, so a later box is not
                                       ' answered by mistake.
                                       t.Stop()
                                       answered = True
                                       ' Setting DialogResult ends the box's modal loop, so
                                       ' PerformClick returns.
                                       box.DialogResult = answer
                                   End If
                               End Sub
            t.Start()
            button.PerformClick()
        End Using
        Assert.True(answered)
    End Sub

    Private Shared Function MergeSet(ByVal root As String, ByVal name As String) As XElement
        ' Returns Nothing when no set has this name and throws if two do, so one call checks both
        ' for deletion and for duplicates.
        Return XDocument.Load(Path.Combine(root, "mergefiles.xml")).Descendants("File").SingleOrDefault(Function(f) f.Element("Name").Value = name)
    End Function

    <Fact>
    Public Sub MergeSetIsCreatedReopenedChangedAndDeleted()
        Dim root As String = NewDataFolder()
        Using ed As New frmMergeFileEditor
            ed.Show()
            ed.MergeFileCB.Text = "Shirts"
            ed.TextBoxDescr.Text = "Spring run"
            ed.MergeGrid.Rows(0).Cells(0).Value = "3"
            ed.MergeGrid.Rows(0).Cells(1).Value = "Cotton"
            ed.MergeGrid.Rows(1).Cells(0).Value = "2"
            ' Row 1 leaves cell 1 blank and fills cell 3, so the saved line shows which column is
            ' stored where.
            ed.MergeGrid.Rows(1).Cells(3).Value = "Wool"
            ed.SaveBTN.PerformClick()
        End Using
        Dim saved As XElement = MergeSet(root, "Shirts")
        Assert.Equal("Spring run", saved.Element("Description").Value)
        ' Each filled row becomes one Line element, in grid order; cell 0 is stored as Qty.
        Assert.Equal({"3", "2"}, saved.Elements("Line").Select(Function(l) l.Element("Qty").Value))
        ' Cell 3 is stored as Var2.
        Assert.Equal("Wool", saved.Elements("Line")(1).Element("Var2").Value)

        ' MergeName is set before Show, so the form loads the saved set when it opens.
        Using ed As New frmMergeFileEditor With {.MergeName = "Shirts"}
            ed.Show()
            Assert.Equal("Spring run", ed.TextBoxDescr.Text)
            Assert.Equal("Cotton", ed.MergeGrid.Rows(0).Cells(1).Value)
            Assert.Equal("Wool", ed.MergeGrid.Rows(1).Cells(3).Value)
            ed.MergeGrid.Rows(1).Cells(0).Value = "5"
            ' Saving a set that already exists rewrites its lines in place; a second copy would
            ' make SingleOrDefault throw.
            ed.SaveBTN.PerformClick()
            Assert.Equal({"3", "5"}, MergeSet(root, "Shirts").Elements("Line").Select(Function(l) l.Element("Qty").Value))

            ' Typed into the cell, as a user does: the cell must take the text for Save to refuse it.
            ed.MergeGrid.CurrentCell = ed.MergeGrid.Rows(0).Cells(0)
            ed.MergeGrid.BeginEdit(True)
            ed.MergeGrid.EditingControl.Text = "x"
            ' Save refuses a quantity that is not a number: the message is answered OK and the
            ' file keeps 3.
            ClickAndAnswer(ed.SaveBTN, DialogResult.OK)
            Assert.Equal("3", MergeSet(root, "Shirts").Element("Line").Element("Qty").Value)

            ' Delete asks first; Yes removes the set and clears MergeName.
            ClickAndAnswer(ed.DeleteBTN, DialogResult.Yes)
            Assert.Null(MergeSet(root, "Shirts"))
            Assert.Equal("", ed.MergeName)
        End Using
    End Sub

    <Fact>
    Public Sub SheetsAreFoundByExactNameAndReadTheSameInEveryCulture()
        Dim root As String = NewDataFolder()
        Dim sheet As New clsCareForm With {.FlName = "T2", .LabelWidth = 1.5F}
        sheet.SaveNewForm()
        ' The same sheet is saved twice on purpose.
        sheet.SaveNewForm()
        ' For a name that is not stored, ReadForm and UpdateForm return False rather than throw.
        Assert.False(New clsCareForm().ReadForm("T9"))
        Assert.False(New clsCareForm With {.FlName = "T9"}.UpdateForm("T9"))
        Assert.True(sheet.DeleteForm("T2"))
        ' A single DeleteForm leaves no copy of T2 that can be read.
        Assert.False(New clsCareForm().ReadForm("T2"))

        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE writes decimals with a comma, so reading 0.38 here shows the file is read the same
        ' way in every culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dim wide As New clsCareForm
            Assert.True(wide.ReadForm("03R"))
            Assert.Equal(0.38F, wide.LabelHeight)
            wide.LabelWidth = 2.25F
            ' The width is written under de-DE and read back under the culture the test started
            ' in, so the value is stored without a comma.
            wide.UpdateForm("03R")
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Assert.True(wide.ReadForm("03R"))
            Assert.Equal(2.25F, wide.LabelWidth)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' Without the sheets file a new sheet is not saved, and the user is told so.
        File.Delete(Path.Combine(root, "Form_Template.xml"))
        Dim captions As New List(Of String)
        Using t As Timer = LabelWindowTests.AnswerMessageBoxes(DialogResult.OK, captions)
            sheet.SaveNewForm()
        End Using
        ' Exactly one message is shown for the failed save.
        Assert.Single(captions)
    End Sub

    <Fact>
    Public Sub LabelSheetIsCreatedReopenedChangedAndDeleted()
        Dim root As String = NewDataFolder()
        ' The file is reloaded on each call, and every new element named T1 is returned, so
        ' duplicates show up as well.
        Dim sheets = Function() XDocument.Load(Path.Combine(root, "Form_Template.xml")).Root.Elements("new").Where(Function(n) n.Element("flname").Value = "T1").ToList()
        Using ed As New frmFormEditor With {.DfltForm = "12R", .CurrForm = "12R"}
            ed.Show()
            ed.NewBTN.PerformClick()
            ed.FormsCB.Text = "T1"
            ed.TextBoxDescr.Text = "Test sheet"
            ' Index 2 is stored as funits "2".
            ed.UnitsCB.SelectedIndex = 2
            For Each tb As TextBox In {ed.LabelWidthTB, ed.LabelHeightTB, ed.LabelsPerRowTB, ed.RowsPerPageTB, ed.PageGapHorzTB, ed.PageGapVertTB, _
                                       ed.PageTopMarginTB, ed.PageLeftMarginTB, ed.PageRightMarginTB, ed.PageBottomMarginTB, _
                                       ed.LabelTopMarginTB, ed.LabelLeftMarginTB, ed.LabelRightMarginTB, ed.LabelBottomMarginTB}
                ' Every size box is filled, then two of them are given other values; these are the
                ' values the test checks.
                tb.Text = "1"
            Next
            ed.LabelWidthTB.Text = "50.5"
            ed.RowsPerPageTB.Text = "12"
            ed.SaveBTN.PerformClick()
            ' Saving a new sheet leaves currentFormChanged false, while changing and saving the
            ' open sheet below sets it true.
            Assert.False(ed.currentFormChanged)
        End Using
        ' Assert.Single fails if T1 was saved more than once, and returns that element.
        Dim saved As XElement = Assert.Single(sheets())
        Assert.Equal("2", saved.Element("funits").Value)
        Assert.Equal("50.5", saved.Element("flwidth").Value)

        Using ed As New frmFormEditor With {.DfltForm = "12R", .CurrForm = "T1"}
            ed.Show()
            Assert.Equal("Test sheet", ed.TextBoxDescr.Text)
            Assert.Equal(2, ed.UnitsCB.SelectedIndex)
            Assert.Equal("50.5", ed.LabelWidthTB.Text)
            Assert.Equal("12", ed.RowsPerPageTB.Text)
            Assert.Equal("1", ed.PageRightMarginTB.Text)
            ed.LabelHeightTB.Text = "7"
            ed.SaveBTN.PerformClick()
            Assert.Equal("7", Assert.Single(sheets()).Element("flheight").Value)
            Assert.True(ed.currentFormChanged)

            ed.NewBTN.PerformClick()
            ClickAndAnswer(ed.SaveBTN, DialogResult.OK)
            ' Saving after New with blank boxes is refused: the count stays at 10, T1 plus the
            ' sheets already in the file.
            Assert.Equal(10, XDocument.Load(Path.Combine(root, "Form_Template.xml")).Root.Elements("new").Count())

            ' Delete acts on the name typed in the box.
            ed.FormsCB.Text = "T1"
            ClickAndAnswer(ed.DeleteBTN, DialogResult.Yes)
            ' After Yes, no element named T1 is left.
            Assert.Empty(sheets())
        End Using
    End Sub
End Class
