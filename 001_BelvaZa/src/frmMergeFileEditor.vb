Imports App.Reporting

''' <summary>
''' Edits the named merge sets of mergefiles.xml in the labels folder through MergeFile. MergeName is
''' the set shown when the window opens, and the set open or last saved when it closes.
''' </summary>
Public Class frmMergeFileEditor
    Public MergeName As String

    Public Sub New()
        InitializeComponent()
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
        ' Quantity then Var0 to Var9, 100 rows as in frmPrintNormal.
        MergeGrid.Columns.Add("Qty", "Quantity")
        For i As Integer = 0 To 9
            MergeGrid.Columns.Add("Var" & i, "Var" & i)
        Next
        MergeGrid.Rows.Add(100)
        For i As Integer = 0 To 99
            MergeGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    Private Sub frmMergeFileEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Setting the text to a listed set selects it, which opens it.
        ReportGridHelper.FillComboBox(MergeFileCB, 2, MergeName)
    End Sub

    Private Sub MergeFileCB_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MergeFileCB.SelectedIndexChanged
        If Trim(MergeFileCB.Text) = "" Then Exit Sub
        ' Read as frmPrintNormal loads a set: the base, the row count, then each row.
        Dim thisMerge As New MergeFile
        Dim setName As String = MergeFileCB.Text
        thisMerge.ReadMergeFileBase(setName, ReportGridHelper.LabelsFormsPath)
        thisMerge.CountLabels(setName, ReportGridHelper.LabelsFormsPath)
        ClearGrid()
        TextBoxDescr.Text = thisMerge.Description
        For j As Integer = 0 To thisMerge.LabelRowCount - 1
            thisMerge.ReadMergeFileLine(setName, j, ReportGridHelper.LabelsFormsPath)
            ' As text, so that the cell takes any typed quantity and Save can refuse a bad one.
            MergeGrid.Rows(j).Cells(0).Value = CStr(thisMerge.Qty)
            For k As Integer = 0 To 9
                MergeGrid.Rows(j).Cells(k + 1).Value = thisMerge.Var(k)
            Next
        Next
        MergeName = setName
    End Sub

    Private Sub NewBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewBTN.Click
        MergeName = ""
        MergeFileCB.SelectedIndex = -1
        MergeFileCB.Text = ""
        TextBoxDescr.Text = ""
        ClearGrid()
    End Sub

    ''' <summary>
    ''' Saves the rows down to the first empty one under the typed name. The open set is replaced;
    ''' another set's name is refused, as are an empty name and a quantity that is not a number.
    ''' </summary>
    Private Sub SaveBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveBTN.Click
        Dim setName As String = Trim(MergeFileCB.Text)
        Dim rowCount As Integer = 0
        MergeGrid.EndEdit()
        If setName = "" Then
            MsgBox("Enter a name for the merge set.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        If setName <> MergeName And MergeFileCB.Items.Contains(setName) Then
            MsgBox(setName & " already exists.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        While rowCount < 100 AndAlso RowHasData(rowCount)
            Dim qty As String = Trim(CStr(MergeGrid.Rows(rowCount).Cells(0).Value))
            If qty <> "" And Not IsNumeric(qty) Then
                MsgBox("The quantity in row " & (rowCount + 1) & " is not a number.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            rowCount += 1
        End While

        Dim thisMerge As New MergeFile
        Dim strVars(10) As String
        thisMerge.Name = setName
        thisMerge.Description = TextBoxDescr.Text
        MergeFile.DeleteMergeFile(setName, ReportGridHelper.LabelsFormsPath)
        If thisMerge.SaveNewMergeFileBase(ReportGridHelper.LabelsFormsPath) Then
            For j As Integer = 0 To rowCount - 1
                thisMerge.Qty = Val(MergeGrid.Rows(j).Cells(0).Value)
                For k As Integer = 0 To 9
                    strVars(k) = CStr(MergeGrid.Rows(j).Cells(k + 1).Value)
                Next
                thisMerge.SaveNewMergefileLine(strVars, j, ReportGridHelper.LabelsFormsPath)
            Next
        End If
        MergeName = setName
        ReportGridHelper.FillComboBox(MergeFileCB, 2, setName)
    End Sub

    Private Sub DeleteBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteBTN.Click
        Dim setName As String = Trim(MergeFileCB.Text)
        If Not MergeFileCB.Items.Contains(setName) Then Exit Sub
        If MsgBox("Delete " & setName & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then
            MergeFile.DeleteMergeFile(setName, ReportGridHelper.LabelsFormsPath)
            NewBTN_Click(sender, e)
            ReportGridHelper.FillComboBox(MergeFileCB, 2, "")
        End If
    End Sub

    Private Function RowHasData(ByVal row As Integer) As Boolean
        For Each cell As DataGridViewCell In MergeGrid.Rows(row).Cells
            If Trim(CStr(cell.Value)) <> "" Then Return True
        Next
        Return False
    End Function

    Private Sub ClearGrid()
        For Each row As DataGridViewRow In MergeGrid.Rows
            For Each cell As DataGridViewCell In row.Cells
                cell.Value = Nothing
            Next
        Next
    End Sub
End Class
