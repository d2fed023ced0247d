Imports BelvaZa
Namespace Global.App.Reporting
Module ReportGridHelper
    Public Const NegativeSeed As Long = _
        -1544223379, LimitValue As Long = &HE233, GapSmall As Long = &H2A, _
        GapMedium As Long = &H2B, ScreenMargin As Integer = &H70
    Public ImageDpi, ScreenDpiX, ScreenDpiY As Integer
    Public ShowPreview As Boolean = False
    Public PrintUnits As Short

#Region "Printing support"
    Friend LabelsFormsPath As String
    Friend GraphicFilesPath As String
    Friend DataRootPath As Object
    Friend OptionsFilePath As String
    Friend HelpFilePath As String
    Friend PrintBackgroundCode As String

    'Files Things
    Friend BackgroundLayoutCode As String
    Friend PreviewKeyPressed As Boolean

    'Merge things
    Friend ScreenFontName As String
    Friend IsPrinting As Boolean

    Friend IsLoaded As Boolean
    Friend SelectedCuts(100) As String
    Friend CellBuffer(100, 10) As Object 'Stores the copied row
    Friend PrinterDialog As New PrintDialog
#End Region

    Public Function CombineFilePath(ByVal folder As String, ByVal fileName As String) As String
        Try
            Return Global.BelvaZa.My.Computer.FileSystem.CombinePath(folder, fileName)
        Catch e As ArgumentNullException

        End Try

        ' Only a Nothing argument gives the empty string. Other exceptions reach the caller.
        Return ""
    End Function


    Public Sub LayoutPanels(ByVal rects() As Rectangle, ByVal outerPanel As Panel, ByVal textBox As RichTextBox, Optional ByVal picture As PictureBox = Nothing)
        outerPanel.Width = rects(0).Width
        outerPanel.Height = rects(0).Height
        textBox.Width = rects(1).Width
        textBox.Height = rects(1).Height
        textBox.SetBounds(rects(1).X, rects(1).Y, rects(1).Width, rects(1).Height)

        If picture IsNot Nothing Then
            'Pic had better not have the margins!!!
            textBox.SetBounds(0, 0, rects(1).Width, rects(1).Height)
            picture.Width = rects(1).Width
            picture.Height = rects(1).Height
            picture.SetBounds(rects(1).X, rects(1).Y, rects(1).Width, rects(1).Height)

            ' Top and Left override the SetBounds position, which bottom-aligns the picture at the
            ' panel's left edge. Example: panel height 300, picture 250 gives Top 50.
            picture.Top = outerPanel.Height - picture.Height
            picture.Left = 0
        End If
    End Sub
    'rects(0) - outer rect , rects(1) is the inner rect

    Public Function ComputePrintAreas(ByVal canvas As System.Drawing.Graphics, ByVal careForm As clsCareForm, ByVal calibration As Integer) As Rectangle()
        'Measure in inches
        'Graphics.DPI
        Dim labelWidth, labelHeight As Integer
        Dim topMargin, leftMargin, rightMargin, bottomMargin As Integer
        ' This has three slots, but only 0 (outer) and 1 (inner) are filled.
        Dim rects(2) As Rectangle
        Dim outerRect, innerRect As Rectangle

        Dim dpiY As Integer = canvas.DpiY
        Dim dpiX As Integer = canvas.DpiX

        'different units?
        Try
            'The ..+ calibration replaces the /2 shit
            labelWidth = CInt(ToInches(careForm.Units, careForm.LabelWidth) * (dpiX + calibration))
            labelHeight = CInt(ToInches(careForm.Units, careForm.LabelHeight) * (dpiY + calibration))
            topMargin = CInt(ToInches(careForm.Units, careForm.LabelTopMargin) * (dpiY + calibration))
            leftMargin = CInt(ToInches(careForm.Units, careForm.LabelLeftMargin) * (dpiX + calibration))
            rightMargin = CInt(ToInches(careForm.Units, careForm.LabelRightMargin) * (dpiX + calibration))
            bottomMargin = CInt(ToInches(careForm.Units, careForm.LabelBottomMargin) * (dpiY + calibration))

            outerRect.X = 0
            outerRect.Y = 0
            outerRect.Width = labelWidth
            outerRect.Height = labelHeight
            innerRect.X = leftMargin
            innerRect.Y = topMargin
            ' The inner rect is the label less its margins. It goes negative if the margins are
            ' larger than the label.
            innerRect.Width = labelWidth - (leftMargin + rightMargin)
            innerRect.Height = labelHeight - (topMargin + bottomMargin)
            rects(0) = outerRect
            rects(1) = innerRect
        Catch e As InvalidCastException
            ' On a bad cast the caller still gets the array, with any rectangle not yet set left
            ' at zero size.
            MessageBox.Show(StringTable.GetString(174977), StringTable.GetString(175119), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return rects

    End Function


    Public Sub FillComboBox(ByVal combo As ComboBox, ByVal listType As Integer, ByVal selectedText As String)
        'Reloads the combobox with the proper item
        Dim items() As String = {"", ""}

        Select Case listType
            Case 1
                Dim careLabel As New clsCareLabel
                items = careLabel.GetLabelsList()
            Case 2
                items = MergeFile.GetMergeList(LabelsFormsPath)
            Case Else
                Dim careForm As New clsCareForm
                items = careForm.GetFormsList()
        End Select

        combo.Items.Clear()
        ' Sorted is set after Clear, so each Add returns the sorted index, not the list position.
        combo.Sorted = True

        Try
            For Each item As String In items
                combo.Items.Add(item)
            Next
        Catch e As ArgumentException

        Catch e As NullReferenceException

        Finally
            ' The text is set even when filling failed or the list was Nothing.
            combo.Text = selectedText
        End Try
    End Sub

    Public Function ConvertUnits(ByVal fromUnit As Short, ByVal toUnit As Short, ByVal value As Single) As Single
        'Used primarily by new ruler and margins
        If fromUnit = toUnit Then
            Return value
        Else
            ' Units are 0 inches, 1 cm, 2 mm. An unknown fromUnit returns 0, and any other toUnit
            ' falls to the last branch. Example: 1 inch to mm gives 25.4.
            Select Case fromUnit
                Case enumUnits.Inches 'inches to ...
                    If toUnit = enumUnits.Centimeters Then
                        Return value * 2.54
                    Else '2
                        Return value * 25.4
                    End If

                Case enumUnits.Centimeters 'cm. to...
                    If toUnit = enumUnits.Inches Then
                        Return value / 2.54
                    Else '2
                        Return (value * 10)
                    End If

                Case enumUnits.Millimeters 'mm. to ...
                    If toUnit = enumUnits.Inches Then
                        Return value / 25.4
                    Else '1
                        Return value / 10
                    End If

                Case Else
                    Return 0
            End Select
        End If
    End Function

    ''' <summary>
    ''' This returns inches. Units other than 1 and 2 pass through unchanged. Example: unit 2, 50.8
    ''' gives 2.
    ''' </summary>
    Public Function ToInches(ByVal unit As Short, ByVal value As Single) As Single
        'Again - a bit silly the ConvertUnits() but safer to have this dumb pup
        If unit = enumUnits.Inches Then
            Return value
        Else
            Select Case unit
                Case enumUnits.Centimeters 'cm. to...
                    Return value / 2.54

                Case enumUnits.Millimeters 'mm. to ...
                    Return value / 25.4

                Case Else
                    Return value
            End Select
        End If

    End Function

    Friend Sub CopySelectedCells(ByRef grid As DataGridView, ByRef firstRow As Integer, ByRef lastRow As Integer)
        Dim bufferRow As Integer = 0 'keeps track of rows of the array
        ' ReDim without Preserve clears the previous copy.
        ReDim CellBuffer(100, 10) 'Sets rows to 100, 0-based

        Dim columnIndex As Integer
        Dim cell As DataGridViewCell
        Dim firstFound As Boolean

        ' A whole row is buffered once, however many of its cells are selected. firstRow and
        ' lastRow follow the SelectedCells order, not the row order.
        For Each cell In grid.SelectedCells
            If firstFound And cell.RowIndex = lastRow Then Continue For

            If Not firstFound Then
                firstRow = cell.RowIndex
                firstFound = True
            End If
            lastRow = cell.RowIndex

            'Copies every cell of the row
            columnIndex = 0
            ' The buffer holds 11 columns (0..10). A grid with more columns throws
            ' IndexOutOfRangeException here.
            For Each rowCell As DataGridViewCell In grid.Rows(cell.RowIndex).Cells
                CellBuffer(bufferRow, columnIndex) = rowCell.Value
                columnIndex += 1
            Next

            bufferRow += 1
        Next

    End Sub

    Friend Sub RemoveSelectedRows(ByRef grid As DataGridView, ByRef firstRow As Integer, ByRef lastRow As Integer)
        Dim bufferRow As Integer = 0 'keeps track of rows of the array
        ReDim CellBuffer(100, 10) 'Sets rows to 100, 0-based

        Dim columnIndex As Integer
        Dim rowCount As Integer, lastRowSeen As Integer = -1
        Dim cell As DataGridViewCell
        Dim firstFound, topFound As Boolean

        'Checks to see how many rows were selected.  Find first selected row.
        For Each cell In grid.SelectedCells
            If firstFound And cell.RowIndex = lastRow Then Continue For

            If Not firstFound Then
                firstRow = cell.RowIndex
                firstFound = True
            End If

            lastRow = cell.RowIndex

            'Copies every cell of the row
            columnIndex = 0
            For Each rowCell As DataGridViewCell In grid.Rows(cell.RowIndex).Cells
                CellBuffer(bufferRow, columnIndex) = rowCell.Value
                columnIndex += 1
            Next

            bufferRow += 1
            If lastRowSeen <> cell.RowIndex Then
                rowCount += 1 'Adds a row
                lastRowSeen = cell.RowIndex

            End If
        Next

        'gets topmost selected row
        Dim rowIndex, topRow As Integer

        ' Scanning in row order finds the topmost selected row, whatever order SelectedCells came
        ' in.
        For Each row As DataGridViewRow In grid.Rows
            For Each cell In row.Cells
                If cell.Selected Then
                    topRow = cell.RowIndex
                    topFound = True
                    Exit For
                End If
            Next

            If topFound Then Exit For
        Next

        'Now that I have starting row and # of removed rows, I should be able to move the other cells up
        For rowIndex = topRow To 99 - rowCount
            For columnIndex = 0 To grid.ColumnCount - 1
                grid.Rows(rowIndex).Cells(columnIndex).Value = grid.Rows(rowIndex + rowCount).Cells(columnIndex).Value
            Next
        Next

        'Don't forget to reset the last rows
        For rowIndex = 100 - rowCount To 99
            For columnIndex = 0 To grid.ColumnCount - 1
                grid.Rows(rowIndex).Cells(columnIndex).Value = Nothing
            Next
        Next

    End Sub

    Friend Sub PasteCells(ByRef grid As DataGridView, ByRef firstRow As Integer, ByRef lastRow As Integer)
        ' Nothing means nothing was ever copied, so there is nothing to paste.
        If CellBuffer Is Nothing Then Exit Sub 'added to stop crash!!!

        Dim rowIndex, bufferRow, rowCount As Integer

        'In case I moved a range - then
        'Pretty sloppy as I am just moving the last row
        'If working with only one row, I don't need to do anything ewith this stuff
        rowCount = firstRow - lastRow

        'Must multiply by -1 if negative!!!
        If rowCount < 0 Then rowCount *= -1
        ' The span is inclusive. Example: firstRow 7, lastRow 4 gives 4 rows.
        rowCount += 1

        If firstRow > lastRow Then
            ' Start at the bottom when the selection was enumerated bottom up, so buffer row 0
            ' lands lowest. Example: current row 10, rowCount 4 writes rows 13, 12, 11, 10.
            rowIndex = grid.CurrentRow.Index + rowCount - 1

        Else
            rowIndex = grid.CurrentRow.Index
        End If

        For bufferRow = 0 To rowCount - 1
            For columnIndex As Integer = 0 To grid.ColumnCount - 1
                grid.Rows(rowIndex).Cells(columnIndex).Value = CellBuffer(bufferRow, columnIndex)
            Next

            If firstRow > lastRow Then
                rowIndex -= 1
            Else
                rowIndex += 1
            End If
        Next

    End Sub

    Friend Sub InsertSelectedRows(ByRef grid As DataGridView, ByRef firstRow As Integer, ByVal lastRow As Integer)
        Dim selectedRowCount, lastRowSeen As Integer
        Dim noSavedRow As Boolean
        lastRowSeen = -1

        For Each selectedCell As Object In grid.SelectedCells
            If lastRowSeen <> selectedCell.RowIndex Then
                selectedRowCount += 1
                lastRowSeen = selectedCell.RowIndex

                If selectedRowCount > 1 Then
                    Exit For
                End If
            End If
        Next

        ' Insert works on one row only. With two or more selected rows a message is shown and
        ' nothing moves.
        If selectedRowCount > 1 Then
            MsgBox(StringTable.GetString(175157), _
                         MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxHelp, _
                         StringTable.GetString(175262))
        Else
            Dim insertRow, columnIndex As Integer
            insertRow = grid.CurrentRow.Index

            'Is there a saved row?
            If CellBuffer Is Nothing Then
                noSavedRow = True
            Else
                Try
                    ' An empty first cell compares equal to 0 and counts as no saved row.
                    ' Non-numeric text throws InvalidCastException here, so the catch retries the
                    ' test as a string compare.
                    If CellBuffer(0, 0) = 0 Then noSavedRow = True
                Catch e As InvalidCastException
                    If CellBuffer(0, 0) = String.Empty Then noSavedRow = True
                End Try
            End If

            If noSavedRow Then
                'This code doesn't work for multiple rows...
                For rowIndex As Integer = 98 To insertRow Step -1
                    For columnIndex = 0 To grid.ColumnCount - 1
                        grid.Rows(rowIndex + 1).Cells(columnIndex).Value = grid.Rows(rowIndex).Cells(columnIndex).Value
                    Next
                Next

                'Clear the current row
                For columnIndex = 0 To grid.ColumnCount - 1
                    grid.Rows(insertRow).Cells(columnIndex).Value = Nothing
                Next
            Else
                Dim rowCount As Integer
                rowCount = firstRow - lastRow

                'Must multiply by -1 if negative!!!
                If rowCount < 0 Then rowCount *= -1
                rowCount += 1 '+= indeed (bc cliboard in includes the active row)

                'Push rows down which need to be moved
                Dim firstTarget As Integer = insertRow + rowCount
                ' This walks from 99 upward to the target so each source row is read before it is
                ' overwritten. Example: insertRow 10, rowCount 3 moves rows 10..96 to 13..99, and
                ' the old rows 97..99 are dropped.
                For rowIndex As Integer = 99 To firstTarget Step -1
                    For columnIndex = 0 To grid.ColumnCount - 1
                        grid.Rows(rowIndex).Cells(columnIndex).Value = grid.Rows(rowIndex - rowCount).Cells(columnIndex).Value
                    Next
                Next

                'The the moved selection, shift rows down
                'as I am working with only visible rows, not the highest possible row, like copy
                If firstRow > lastRow Then
                    insertRow += rowCount - 1
                End If

                For bufferRow As Integer = 0 To rowCount - 1
                    For columnIndex = 0 To grid.ColumnCount - 1
                        grid.Rows(insertRow).Cells(columnIndex).Value = CellBuffer(bufferRow, columnIndex)
                    Next

                    If firstRow > lastRow Then
                        insertRow -= 1
                    Else
                        insertRow += 1
                    End If
                Next
            End If
        End If
    End Sub

    Friend Enum GridSlot As Integer
        Slot0 = 0
        Slot1 = 1
        Slot2 = 2
        Slot3 = 3
        Slot4 = 4
        Slot5 = 5
        Slot6 = 6
        Slot7 = 7
        Slot8 = 8
        Slot9 = 9
        Slot10 = 10
        Slot11 = 11
        Slot12 = 12
        Slot13 = 13
        Slot14 = 14
        Slot15 = 15
        Slot16 = 16
        Slot17 = 17
        Slot18 = 18
        Slot19 = 19
        Slot20 = 20
        Slot21 = 21
        Slot22 = 22
        Slot23 = 23
    End Enum

End Module
End Namespace
