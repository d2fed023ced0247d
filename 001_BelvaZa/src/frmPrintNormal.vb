' Lets the user pick a saved label merge set, or the last print job, and load it into a 100-row
' grid of a quantity plus ten variable fields. The user can edit the rows and then print them.
' Choosing a merge reads it through MergeFile into the grid and sets NumericUpDownVar to the
' highest filled field, and that control's ValueChanged handler decides which columns are shown.
' Printing writes the grid back as the "LastPrintJob" merge in DataRootPath, raising quantities
' per the user options, and clsPrintingRoutines prints that merge by name once a printer is
' chosen. Copy, paste, insert and delete go through ReportGridHelper using the shared row range in
' _copyFirstRow and _copyLastRow.
Imports MergeFileClassLibrary
Imports App.Reporting

Public Class frmPrintNormal
    Private variMergeName As String
    Private variPrintPreview As Boolean
    Private variNewRtf As String
    Private variCurrentLabel As String
    ''' <summary>
    ''' Row range handed to every ReportGridHelper copy, paste, insert and remove call; loading a
    ''' merge resets both to 0 together with the helper's CellBuffer.
    ''' </summary>
    Private _copyFirstRow As Integer
    Private _copyLastRow As Integer

    ''' <summary>
    ''' Builds a fixed grid of 100 rows whose headers read 1 to 100, and makes the form font follow
    ''' the system icon-title font.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
        Dim i As Integer
        With DataGridViewPrintNormal
            ' The grid never grows or shrinks in row count here, and later loops assume row
            ' indices 0 to 99.
            .Rows.Add(100)
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            For i = 0 To 99
                .Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
            ' Sorting is turned off because a row's position is the line number it is saved under
            ' in PrintMI_Click.
            For i = 0 To .Columns.Count - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
    End Sub

    Public Property MergeName() As String
        Get
            Return variMergeName
        End Get
        Set(ByVal newValue As String)
            variMergeName = newValue
        End Set
    End Property
    Public Property PrintPreview() As Boolean
        Get
            Return variPrintPreview
        End Get
        Set(ByVal newValue As Boolean)
            variPrintPreview = newValue
        End Set
    End Property
    Public Property NewRtf() As String
        Get
            Return variNewRtf
        End Get
        Set(ByVal newValue As String)
            variNewRtf = newValue
        End Set
    End Property
    Public Property CurrentLabel() As String
        Get
            Return variCurrentLabel
        End Get
        Set(ByVal newValue As String)
            variCurrentLabel = newValue
        End Set
    End Property
    ''' <summary>
    ''' Column 0 is the quantity and columns 1 to 10 are the variable fields. With a stored VarCount
    ''' of 3, columns 0 to 3 are shown and 4 to 10 are hidden.
    ''' </summary>
    Private Sub frmPrintNormal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim myOptions As New clsUserOptionsFile
        Dim iVarCount As Integer
        myOptions.ReadOptionsFile()
        ' When this assignment changes the value, NumericUpDownVar_ValueChanged applies the same
        ' show/hide rule that the loops below repeat.
        NumericUpDownVar.Value = myOptions.VarCount
        iVarCount = Convert.ToInt32(NumericUpDownVar.Value)
        myOptions = Nothing
        DataGridViewPrintNormal.Rows(0).Cells(0).ReadOnly = False
        Call ReportGridHelper.FillComboBox(ComboBoxPrintMerge, 2, "")
        For i As Integer = 0 To iVarCount
            DataGridViewPrintNormal.Columns(i).Visible = True 'total visible accessible cells required by user
        Next
        If iVarCount < 10 Then
            For i As Integer = iVarCount + 1 To 10
                DataGridViewPrintNormal.Columns(i).Visible = False 'total visible acessible cells required by user
            Next
        End If
        ' A merge set named by the caller is loaded as if chosen in the list.
        If MergeName <> "" Then ComboBoxPrintMerge.SelectedItem = MergeName
    End Sub

    ''' <summary>
    ''' Shared by the merge list and the LastPrintJob button; both clear the grid and refill it from
    ''' a merge file.
    ''' </summary>
    Private Sub ComboBoxPrintMerge_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxPrintMerge.SelectedIndexChanged, LastPrintJob.Click
        ' read merge file and fill datagrid
        Dim thisMerge As New MergeFile
        Dim l_count As Integer
        Dim highestFilledVar As Integer
        Dim selectedMerge As String
        Dim blnReadMerge As Boolean
        Dim j As Integer = 0
        Try
            ' The cast is the test: a Button sender means the last job, and any other sender
            ' throws and falls through to the list text.
            Dim rbutton As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
            selectedMerge = "LastPrintJob"
        Catch ex As Exception
            selectedMerge = ComboBoxPrintMerge.Text
        End Try
        ' Clearing first stops rows from a longer earlier merge from surviving below the new data.
        Call ClearDataGridViewPrintNormal()
        If selectedMerge <> "LastPrintJob" Then
            ' load new merge file for printing label
            thisMerge.ReadMergeFileBase(selectedMerge, ReportGridHelper.LabelsFormsPath) 'read new base file
            thisMerge.CountLabels(selectedMerge, ReportGridHelper.LabelsFormsPath) 'check data base
            l_count = thisMerge.LabelRowCount
        Else
            ' The last job is read from the DataRootPath folder, the same place PrintMI_Click
            ' saves it, while named merges come from LabelsFormsPath.
            thisMerge.ReadMergeFileBase(selectedMerge, CStr(ReportGridHelper.DataRootPath)) 'read new base file
            thisMerge.CountLabels(selectedMerge, CStr(ReportGridHelper.DataRootPath)) 'check data base
            l_count = thisMerge.LabelRowCount
        End If

        blnReadMerge = True
        TextBoxMergeDescr.Text = thisMerge.Description
        ' Reading stops after l_count rows or after a row whose ten fields are all empty. That
        ' empty row is still written to the grid, so with l_count 5 and row 2 empty, rows 0 to 2
        ' are filled and rows 3 to 4 are not read.
        While j < l_count And blnReadMerge 'stop at the first row without data
            blnReadMerge = False
            If selectedMerge <> "LastPrintJob" Then
                thisMerge.ReadMergeFileLine(selectedMerge, j, ReportGridHelper.LabelsFormsPath)
            Else
                thisMerge.ReadMergeFileLine(selectedMerge, j, CStr(ReportGridHelper.DataRootPath))
            End If
            DataGridViewPrintNormal.Rows(j).Cells(0).Value = thisMerge.Qty
            DataGridViewPrintNormal.Rows(j).Cells(1).Value = thisMerge.Var(0)
            ' The checks run in field order, so the last filled field wins: if only Var(0) and
            ' Var(4) hold text, highestFilledVar is 5, and columns 1 to 5 stay visible even though
            ' 2 to 4 are empty.
            If thisMerge.Var(0) <> String.Empty Then
                highestFilledVar = 1
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(2).Value = thisMerge.Var(1)
            If thisMerge.Var(1) <> String.Empty Then
                highestFilledVar = 2
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(3).Value = thisMerge.Var(2)
            If thisMerge.Var(2) <> String.Empty Then
                highestFilledVar = 3
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(4).Value = thisMerge.Var(3)
            If thisMerge.Var(3) <> String.Empty Then
                highestFilledVar = 4
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(5).Value = thisMerge.Var(4)
            If thisMerge.Var(4) <> String.Empty Then
                highestFilledVar = 5
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(6).Value = thisMerge.Var(5)
            If thisMerge.Var(5) <> String.Empty Then
                highestFilledVar = 6
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(7).Value = thisMerge.Var(6)
            If thisMerge.Var(6) <> String.Empty Then
                highestFilledVar = 7
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(8).Value = thisMerge.Var(7)
            If thisMerge.Var(7) <> String.Empty Then
                highestFilledVar = 8
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(9).Value = thisMerge.Var(8)
            If thisMerge.Var(8) <> String.Empty Then
                highestFilledVar = 9
                blnReadMerge = True
            End If
            DataGridViewPrintNormal.Rows(j).Cells(10).Value = thisMerge.Var(9)
            If thisMerge.Var(9) <> String.Empty Then
                highestFilledVar = 10
                blnReadMerge = True
            End If
            j += 1
        End While
        ' highestFilledVar is not reset per row, so it ends as the highest filled field of the last
        ' row that had data, or 0 if none had any. Setting Value fires ValueChanged, which shows
        ' columns 0 to highestFilledVar.
        NumericUpDownVar.Value = highestFilledVar
        ReportGridHelper.CellBuffer = Nothing 'reset copy buffer so know that no data is stored
        _copyFirstRow = 0 'copied row range back to 0
        _copyLastRow = 0 'copied row range back to 0
        ' Puts the cursor on the quantity cell of the first row.
        DataGridViewPrintNormal.CurrentCell = DataGridViewPrintNormal.Item(0, 0)
    End Sub
    ''' <summary>
    ''' Empties every cell of every row but keeps the 100 rows and their header numbers.
    ''' </summary>
    Private Sub ClearDataGridViewPrintNormal()
        ' clear datagrid routine
        For i As Integer = 0 To DataGridViewPrintNormal.Rows.Count - 1
            For j As Integer = 0 To DataGridViewPrintNormal.Columns.Count - 1
                DataGridViewPrintNormal.Rows(i).Cells(j).Value = Nothing
            Next
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        'cancel
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' A Tab typed past the last visible variable column jumps to the quantity cell of the next
    ''' row. On row index 99 it goes back to column 0 of the same row, and a field count of 0 turns
    ''' the jump off.
    ''' </summary>
    Private Sub DataGridViewPrintNormal_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles DataGridViewPrintNormal.KeyPress
        ' done in datagrid event based on col index
        If e.KeyChar = Chr(9) Then 'tab key pressed, now jump to unpopulated field
            Dim curCell As Point = DataGridViewPrintNormal.CurrentCellAddress
            Dim iMaxVar As Integer = Convert.ToInt32(NumericUpDownVar.Value)
            If curCell.X > iMaxVar And iMaxVar <> 0 Then
                If DataGridViewPrintNormal.CurrentRow.Index < 99 Then ' you are still on same line
                    curCell.Y += 1
                End If
                curCell.X = 0 ' goto start of next line move down one cell but allow for user deletions
                DataGridViewPrintNormal.CurrentCell = DataGridViewPrintNormal.Item(curCell.X, curCell.Y)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every typed character is swallowed, so the text can only come from list choices; the
    ''' selection handler uses that text as the merge file name.
    ''' </summary>
    Private Sub ComboBoxPrintMerge_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ComboBoxPrintMerge.KeyPress
        e.Handled = True
    End Sub

    ' contextMenuStrip
    Private Sub InsertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertToolStripMenuItem.Click
        ' insert row
        ReportGridHelper.InsertSelectedRows(DataGridViewPrintNormal, _copyFirstRow, _copyLastRow)
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        ' edit the current cell
        DataGridViewPrintNormal.BeginEdit(True)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click, DelToolStripMenuItem.Click
        'delete row
        ReportGridHelper.RemoveSelectedRows(DataGridViewPrintNormal, _copyFirstRow, _copyLastRow)
    End Sub

    ''' <summary>
    ''' CellBuffer is Nothing after every merge load until something is copied, so paste does
    ''' nothing until then.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If ReportGridHelper.CellBuffer IsNot Nothing Then 'test that something has been copied otherwise will fall over
            ReportGridHelper.PasteCells(DataGridViewPrintNormal, _copyFirstRow, _copyLastRow)
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' copy row in buffer
        ReportGridHelper.CopySelectedCells(DataGridViewPrintNormal, _copyFirstRow, _copyLastRow)
    End Sub
    ''' <summary>
    ''' Swallowing every typed character keeps this box from being edited by keyboard.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Handles both print and preview from menus and toolbar. Any control text other than the print
    ''' text selects preview; the grid is then saved as LastPrintJob and that saved merge is
    ''' printed.
    ''' </summary>
    Private Sub PrintMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMI.Click, PrintTSB.Click, PrintPreviewMI.Click, PrintPreviewTSB.Click
        ' save grid as last print job and print it
        Dim thisMerge As New MergeFile
        Dim iRow As Integer = 0
        Dim bSaved As Boolean
        ' Holds eleven slots, indices 0 to 10, of which 0 to 9 receive the ten variable columns.
        Dim strVars(10) As String
        Dim myPrint As New clsPrintingRoutines
        Dim myOptions As New clsUserOptionsFile
        myOptions.ReadOptionsFile()
        Dim iQty As Integer
        ' When IntfQty is above 0, a nonzero IntfExtra adds IntfQty to each row, and otherwise
        ' IntfQty is a percentage. With 10, a quantity of 7 becomes 17 as a fixed add, or 7 * 1.1
        ' + 0.5 = 8.2, which CInt makes 8, as a percentage.
        Dim iExtraFixed As Integer = myOptions.IntfExtra
        Dim iExtraQty As Integer = myOptions.IntfQty
        Dim myDocument As System.Drawing.Printing.PrintDocument
        Dim sngFactor As Single
        Try
            ' The sender is tried as MenuItem, then ToolStripButton, then ToolStripMenuItem, and
            ' each failed cast drops to the next try.
            If CType(sender, MenuItem).Text = "PRINT_MENU_TEXT" Then
                PrintPreview = False
            Else
                PrintPreview = True
            End If
        Catch ex As Exception
            Try
                If CType(sender, ToolStripButton).Text = "Print" Then
                    PrintPreview = False
                Else
                    PrintPreview = True
                End If
            Catch ex1 As Exception
                If CType(sender, ToolStripMenuItem).Text = "Print" Then
                    PrintPreview = False
                Else
                    PrintPreview = True
                End If
            End Try
        End Try
        thisMerge.Name = "LastPrintJob"
        ' The old last job is deleted before the new base is written. If the save reports failure,
        ' bSaved is False and no rows are written.
        MergeFile.DeleteMergeFile("LastPrintJob", CStr(ReportGridHelper.DataRootPath))
        bSaved = thisMerge.SaveNewMergeFileBase(CStr(ReportGridHelper.DataRootPath))
        ' Moving the current cell commits the value still being edited, so the save below reads
        ' it.
        If DataGridViewPrintNormal.IsCurrentRowDirty Then
            MoveToNextCell() 'commit the cell being edited
        End If
        ' Rows are saved in order up to the first row whose quantity is not above 0, so rows after
        ' such a gap are not printed.
        While iRow < 100 AndAlso bSaved AndAlso DataGridViewPrintNormal.Rows(iRow).Cells(0).Value > 0
            bSaved = False
            iQty = CInt(DataGridViewPrintNormal.Rows(iRow).Cells(0).Value)
            If iExtraQty > 0 Then
                If iExtraFixed > 0 Then
                    iQty = iQty + iExtraQty
                Else
                    sngFactor = CSng((100 + iExtraQty) / 100)
                    iQty = CInt(iQty * sngFactor + 0.5)
                End If
            End If
            thisMerge.Qty = iQty
            With DataGridViewPrintNormal.Rows(iRow)
                strVars(0) = CStr(.Cells(1).Value)
                strVars(1) = CStr(.Cells(2).Value)
                strVars(2) = CStr(.Cells(3).Value)
                strVars(3) = CStr(.Cells(4).Value)
                strVars(4) = CStr(.Cells(5).Value)
                strVars(5) = CStr(.Cells(6).Value)
                strVars(6) = CStr(.Cells(7).Value)
                strVars(7) = CStr(.Cells(8).Value)
                strVars(8) = CStr(.Cells(9).Value)
                strVars(9) = CStr(.Cells(10).Value)
            End With
            thisMerge.SaveNewMergefileLine(strVars, iRow, CStr(ReportGridHelper.DataRootPath))
            iRow += 1
            bSaved = True
        End While
        ' After the loop Qty holds the adjusted quantity of the last row written; below 1 the job
        ' stops before the printer dialog is shown.
        If thisMerge.Qty < 1 Then
            MsgBox("There is no quantity to print.", MsgBoxStyle.Information, "Print Labels")
            Exit Sub
        End If
        myPrint.CurrentLabel = CurrentLabel
        ' Printing reads the merge just saved under this name, not the grid itself.
        myPrint.MergeName = "LastPrintJob"
        myDocument = New System.Drawing.Printing.PrintDocument
        ReportGridHelper.PrinterDialog.UseEXDialog = True
        ' Cancelling the printer dialog leaves the new LastPrintJob saved but prints nothing.
        If ReportGridHelper.PrinterDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            myDocument.PrinterSettings = ReportGridHelper.PrinterDialog.PrinterSettings
            myPrint.PrintRichTextContents(0, PrintPreview, myDocument)
            thisMerge = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves one cell right; at or past the last visible variable column it wraps to column 0 of
    ''' the next row. With 3 fields, cell (3, 5) goes to (0, 6), while on row 99 the cursor stays
    ''' where it is.
    ''' </summary>
    Private Sub MoveToNextCell()
        Dim curCell As Point = DataGridViewPrintNormal.CurrentCellAddress
        Dim iMaxVar As Integer = Convert.ToInt32(NumericUpDownVar.Value)
        If curCell.X >= iMaxVar Then
            If DataGridViewPrintNormal.CurrentRow.Index < 99 Then
                curCell.Y += 1
                curCell.X = 0
            End If
        Else
            curCell.X += 1
        End If
        DataGridViewPrintNormal.CurrentCell = DataGridViewPrintNormal.Item(curCell.X, curCell.Y)
    End Sub

    'datagridview  rowleave
    Private Sub DataGridViewPrintNormal_RowLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewPrintNormal.RowLeave
    End Sub

    Private Sub HelpTSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTSB.Click
        Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, "frmPrintNormal.htm")
    End Sub

    ''' <summary>
    ''' Shows columns 0 to the chosen count and hides the rest up to column 10; a count of 0 leaves
    ''' only the quantity column visible.
    ''' </summary>
    Private Sub NumericUpDownVar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownVar.ValueChanged
        Dim iVarCount As Integer
        Dim i As Integer
        iVarCount = Convert.ToInt32(NumericUpDownVar.Value)
        For i = 0 To iVarCount
            DataGridViewPrintNormal.Columns(i).Visible = True 'total cells accessible 
        Next
        If iVarCount < 10 Then
            For i = iVarCount + 1 To 10
                DataGridViewPrintNormal.Columns(i).Visible = False 'total cells inaccessible
            Next
        End If
    End Sub

    Private Sub AboutMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMI.Click
        ' The splash form is shown modally over this form and disposed once it closes.
        Dim about As New frmSplashScreen1
        about.StartPosition = FormStartPosition.CenterParent
        about.ShowDialog()
        about.Dispose()
    End Sub

    ' Event handler for changing the user preference for the font.
    Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' Only Window-category changes reapply the system icon-title font.
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = System.Drawing.SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub ExitMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMI.Click
        Me.Close()
    End Sub

    Private Sub HelpMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMI.Click
        ' Opens the help file at its default page, while HelpTSB_Click opens the topic for this
        ' form.
        Help.ShowHelp(Me, ReportGridHelper.HelpFilePath)
    End Sub
End Class
