Imports System.Drawing.Printing
Imports System.Reflection
Imports App.Reporting

Public Class PrintingTests
    ''' <summary>
    ''' Non-public instance members, reached by reflection below.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Saves merge set "M" in the data folder; each row is its quantity and then Var0, Var1, ...</summary>
    Private Shared Sub SaveMerge(ParamArray rows As String()())
        Dim merge As New MergeFile With {.Name = "M", .Description = "Test set"}
        ' The base record is written to the data root that ReportGridHelper holds.
        merge.SaveNewMergeFileBase(CStr(ReportGridHelper.DataRootPath))
        For i As Integer = 0 To rows.Length - 1
            merge.Qty = CInt(rows(i)(0))
            ' Each row is padded to exactly ten values. For example, {"3", "a"} drops the
            ' quantity, gains ten empty strings and is cut to {"a", "", ..., ""}. The row index is
            ' the line number.
            merge.SaveNewMergefileLine(rows(i).Skip(1).Concat(Enumerable.Repeat("", 10)).Take(10).ToArray(), i, CStr(ReportGridHelper.DataRootPath))
        Next
    End Sub

    <Fact>
    Public Sub PrintLaysMergeRowsOverPagesOfTheForm()
        NewDataFolder()
        ' Units 0 with 2 × 1 labels, two per row and two rows per page, gives four labels per
        ' sheet.
        Dim sheet As New clsCareForm With {.FlName = "2x2", .Units = 0, .LabelWidth = 2, .LabelHeight = 1, .LabelsPerRow = 2, .RowsPerPage = 2, .PageTopMargin = 0.5, .PageGapVert = 0.25}
        sheet.SaveNewForm()
        Dim label As New clsCareLabel With {.RTF_Text = "{\rtf1\ansi 161945\par}", .LabelForm = "2x2", .PrintBackground = "0"}
        label.SaveNewLabel("L1")
        ' The quantities add up to 3 + 2 + 4 = 9 labels.
        SaveMerge({"3", "a"}, {"2", "b"}, {"4", "c"})
        Dim printing As New clsPrintingRoutines With {.CurrentLabel = "L1", .MergeName = "M"}
        Dim done As FieldInfo = GetType(clsPrintingRoutines).GetField("_LabelsPrinted", Hidden)
        Dim labelsBeforePage As New List(Of Integer)
        Dim preview As New PreviewPrintController
        Using doc As New PrintDocument With {.PrintController = preview}
            ' Records how many labels had been printed before each page was drawn.
            AddHandler doc.PrintPage, Sub() labelsBeforePage.Add(CInt(done.GetValue(printing)))
            ' A count above 0 is what the label selector's preview passes; the demo question is asked only for 0.
            printing.PrintRichTextContents(9, False, doc)
        End Using
        ' Nine labels at four per sheet need three pages: 4, 4 and 1.
        Assert.Equal(3, preview.GetPreviewPageInfo().Length)
        ' Sheet height in hundredths of an inch: top margin, two label rows and the gap between them.
        Assert.Equal(275, preview.GetPreviewPageInfo()(0).PhysicalSize.Height)
        ' The counts before each page, 0, 4 and 8, show each page continuing the merge rows where
        ' the last one stopped.
        Assert.Equal({0, 4, 8}, labelsBeforePage)
        Assert.Equal(9, CInt(done.GetValue(printing)))
    End Sub

    <Fact>
    Public Sub RowActionOneStartsTheNextMergeRowOnTheNextLineOverAStretchedBackground()
        Dim root As String = NewDataFolder()
        Dim picture As String = Path.Combine(root, "back.png")
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(picture)
        End Using
        ' Row action 1 is written to the options file before printing.
        Dim opts As New clsUserOptionsFile With {.VarAction = 1}
        opts.WriteNewOptionsFile()
        opts.UpdateOptionsFile()
        Dim sheet As New clsCareForm With {.FlName = "2x2", .Units = 0, .LabelWidth = 2, .LabelHeight = 1, .LabelsPerRow = 2, .RowsPerPage = 2}
        sheet.SaveNewForm()
        ' The background is printed ("1") from the saved picture.
        Dim label As New clsCareLabel With {.RTF_Text = "{\rtf1\ansi 161945\par}", .LabelForm = "2x2", .PrintBackground = "1", .Background = picture, .ImageProcess = FF100}
        label.SaveNewLabel("L1")
        SaveMerge({"1", "a"}, {"1", "b"}, {"1", "c"})
        Dim printing As New clsPrintingRoutines With {.CurrentLabel = "L1", .MergeName = "M"}
        Dim preview As New PreviewPrintController
        Using doc As New PrintDocument With {.PrintController = preview}
            ' Three labels would fit on one four-label sheet, so a second page can only come from
            ' each merge row starting a new line.
            printing.PrintRichTextContents(3, False, doc)
        End Using
        ' a and b each start a line of the first sheet; c starts the second.
        Assert.Equal(2, preview.GetPreviewPageInfo().Length)
    End Sub

    <Fact>
    Public Sub MergeSetsAndLinesAreFoundByTheirExactNameAndNumber()
        Dim root As String = NewDataFolder()
        Dim merge As New MergeFile With {.Name = "M", .Description = "Test set"}
        merge.SaveNewMergeFileBase(root)
        ' Lines are written out of order, and each one's quantity is its number plus one.
        For Each row As Integer In {0, 10, 1}
            merge.Qty = row + 1
            merge.SaveNewMergefileLine({"row" & row, "", "", "", "", "", "", "", "", ""}, row, root)
        Next
        merge.ReadMergeFileLine("M", 1, root)
        Assert.Equal("row1", merge.Var(0))
        Assert.Equal(2, merge.CountLabels("M", 1, root))
        ' Two sets with the same name are saved, and the list shows both in save order.
        For Each name As String In {"D", "D"}
            Dim other As New MergeFile With {.Name = name, .Description = "Other"}
            other.SaveNewMergeFileBase(root)
        Next
        Assert.Equal({"M", "D", "D"}, MergeFile.GetMergeList(root))
        ' One delete by name removes both "D" entries.
        Assert.True(MergeFile.DeleteMergeFile("D", root))
        Assert.Equal({"M"}, MergeFile.GetMergeList(root))
        Assert.False(New MergeFile().ReadMergeFileBase("D", root))
    End Sub

    <Fact>
    Public Sub MergedValuesKeepSpacesAndDots()
        NewDataFolder()
        SaveMerge({"1", "Cotton 100.5 $1 (dry)", "x.y"})
        Dim printing As New clsPrintingRoutines With {.MergeName = "M"}
        Dim merge As MethodInfo = GetType(clsPrintingRoutines).GetMethod("ReplaceMergeCodes", Hidden)
        ' Row 0 is merged into the RTF. The two keys must be replaced by the row's first and
        ' second values, with spaces, dots, "$" and parentheses kept as they are.
        Dim rtf = merge.Invoke(printing, {New MergeFile, "{\rtf1\ansi 161945 161958\par}", 0})
        Assert.Equal("{\rtf1\ansi Cotton 100.5 $1 (dry) x.y\par}", rtf)
    End Sub

    <Fact>
    Public Sub DotMatrixFontTablesTwoAndThreeAreRenumbered()
        ' The method is static, so it is invoked with no instance.
        Dim fix As MethodInfo = GetType(clsPrintingRoutines).GetMethod("FixDotMatrixCodes", BindingFlags.NonPublic Or BindingFlags.Static)
        ' The markers are the string-table keys the code looks for (161837 head, 161854 tail, 161875 table number).
        Dim rtf = fix.Invoke(Nothing, {"{161837xx161854 body}", "", "", "", "", "{\f161875 B;}", "{\f161875 C;}", ""})
        ' Both tables must be moved in after the head marker with renumbered keys, followed by
        ' 161896 and a CRLF before the tail.
        Assert.Equal("{161837xx{\f161882 B;}{\f161889 C;}161896" & vbCrLf & "161854 body}", rtf)
    End Sub

    <Fact>
    Public Sub CountLabelsGoesOnPastRowWithTextOnlyInVar0()
        Dim root As String = NewDataFolder()
        ' The first row has quantity 0 and text only in Var0. The second has quantity 2 and no
        ' text.
        SaveMerge({"0", "heading"}, {"2", ""})
        Dim merge As New MergeFile
        ' Counting goes past the zero-quantity row: two labels, and two rows read.
        Assert.Equal(2, merge.CountLabels("M", root))
        Assert.Equal(2, merge.LabelRowCount)
    End Sub

    <Fact>
    Public Sub UpdateMergeFileLineChangesThatLineInTheFolderGiven()
        Dim root As String = NewDataFolder()
        SaveMerge({"3", "a"}, {"2", "b"}, {"4", "c"})
        Dim merge As New MergeFile
        ' The base is read before the line is changed and written back.
        merge.ReadMergeFileBase("M", root)
        merge.ReadMergeFileLine("M", 1, root)
        merge.Qty = 7
        merge.Var(0) = "B"
        Assert.True(merge.UpdateMergeFileLine(1, root))
        Dim back As New List(Of String)
        For i As Integer = 0 To 2
            merge.ReadMergeFileLine("M", i, root)
            back.Add(merge.Qty & merge.Var(0))
        Next
        Assert.Equal({"3a", "7B", "4c"}, back)
    End Sub

    <Fact>
    Public Sub PrintWindowLoadsTheNamedMergeSet()
        NewDataFolder()
        SaveMerge({"3", "a"}, {"2", "b"}, {"4", "c"})
        ' The merge name is set before Show, so loading fills the description and the grid's
        ' quantities.
        Using window As New frmPrintNormal With {.MergeName = "M"}
            window.Show()
            Assert.Equal("Test set", window.TextBoxMergeDescr.Text)
            Assert.Equal({3, 2, 4}, Enumerable.Range(0, 3).Select(Function(i) CInt(window.DataGridViewPrintNormal.Rows(i).Cells(0).Value)))
        End Using
    End Sub

    <Fact>
    Public Sub PrintWindowGridCopiesCutsAndPastesWholeRows()
        NewDataFolder()
        Using window As New frmPrintNormal
            window.Show()
            Dim grid As DataGridView = window.DataGridViewPrintNormal
            ' Column 1 of rows 0 to 99 is filled, so the grid must start with at least 100 rows.
            For r As Integer = 0 To 99
                grid.Rows(r).Cells(1).Value = "v" & r
            Next
            Dim selectRows = Sub(rows As Integer())
                                 grid.ClearSelection()
                                 For Each r As Integer In rows
                                     ' Both cells of a row are selected so that whole rows are
                                     ' copied or cut.
                                     grid.Rows(r).Cells(0).Selected = True
                                     grid.Rows(r).Cells(1).Selected = True
                                 Next
                             End Sub
            selectRows({3, 4})
            window.CopyToolStripMenuItem.PerformClick()
            grid.CurrentCell = grid.Rows(10).Cells(0)
            window.PasteToolStripMenuItem.PerformClick()
            ' Rows 3 and 4 are pasted over rows 10 and 11. Row 12 keeps "v12".
            Assert.Equal({"v3", "v4", "v12"}, {grid(1, 10).Value, grid(1, 11).Value, grid(1, 12).Value})
            ' The first row alone, then two rows: the rest move up.
            selectRows({0})
            window.CutToolStripMenuItem.PerformClick()
            Assert.Equal("v1", grid(1, 0).Value)
            selectRows({0, 1})
            window.CutToolStripMenuItem.PerformClick()
            ' After cutting "v0", then "v1" and "v2", row 0 holds "v3". "v99" has moved from 99 to
            ' 96, and row 97 is empty.
            Assert.Equal({"v3", "v99", Nothing}, {grid(1, 0).Value, grid(1, 96).Value, grid(1, 97).Value})
            ' An edit in the last field of the last row is committed before printing, in that row.
            grid.CurrentCell = grid(CInt(window.NumericUpDownVar.Value), 99)
            ' In the last field of row 99, moving on must commit the edit and stay on row 99.
            GetType(frmPrintNormal).GetMethod("MoveToNextCell", Hidden).Invoke(window, Nothing)
            Assert.Equal(99, grid.CurrentCell.RowIndex)
        End Using
    End Sub

    <Fact>
    Public Sub MarginCheckRewritesTheFormsMargins()
        NewDataFolder()
        ' RetVal holds the margins measured on the printer.
        Using check As New frmPrinterMarginCheck With {.RetVal = {25, 800, 30, 1100, 0}}
            check.RadioButtonPML1.Checked = True
            check.RadioButtonPMT2.Checked = True
            ' The OK handler is called directly, and it rewrites sheet "12R" from RetVal and the
            ' chosen options.
            GetType(frmPrinterMarginCheck).GetMethod("OK_Button_Click", Hidden).Invoke(check, {check.OK_Button, EventArgs.Empty})
        End Using
        Dim sheet As New clsCareForm
        Assert.True(sheet.ReadForm("12R"))
        ' With these choices, 25 becomes a 0.25 page left margin and 30 a 0.3 label top margin,
        ' while the other two margins end up at 0.
        Assert.Equal({0.25F, 0F, 0F, 0.3F}, {sheet.PageLeftMargin, sheet.LabelLeftMargin, sheet.PageTopMargin, sheet.LabelTopMargin})
    End Sub
End Class
