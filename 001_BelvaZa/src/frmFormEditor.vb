''' <summary>
''' Edits the label sheets of Form_Template.xml through clsCareForm. DfltForm and CurrForm are the
''' default and current sheets; currentFormChanged tells the caller the current sheet was saved
''' or deleted here.
''' </summary>
Public Class frmFormEditor
    Public DfltForm As String
    Public CurrForm As String
    Public currentFormChanged As Boolean
    ' The sheet read into the fields; empty for a new one.
    Private openForm As String = ""

    Public Sub New()
        InitializeComponent()
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
        UnitsCB.Items.AddRange([Enum].GetNames(GetType(enumUnits)))
        UnitsCB.SelectedIndex = 0
    End Sub

    Private Sub frmFormEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillFormsList(CurrForm)
    End Sub

    ''' <summary>
    ''' Lists the named sheets; the unfilled entries of the file have no name and are left out.
    ''' </summary>
    Private Sub FillFormsList(ByVal selectedForm As String)
        Dim cF As New clsCareForm
        FormsCB.Items.Clear()
        For Each fl As String In cF.GetFormsList()
            If fl <> "" Then FormsCB.Items.Add(fl)
        Next
        FormsCB.Text = selectedForm
    End Sub

    ''' <summary>
    ''' Shows the values as the file stores them, in the sheet's own units. A units value other
    ''' than centimeters or millimeters shows as inches.
    ''' </summary>
    Private Sub FormsCB_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FormsCB.SelectedIndexChanged
        Dim cF As New clsCareForm
        If Not cF.ReadForm(FormsCB.Text) Then Exit Sub
        openForm = cF.FlName
        TextBoxDescr.Text = cF.FDescription
        UnitsCB.SelectedIndex = If(cF.Units = enumUnits.Centimeters Or cF.Units = enumUnits.Millimeters, CInt(cF.Units), 0)
        LabelWidthTB.Text = CStr(cF.LabelWidth)
        LabelHeightTB.Text = CStr(cF.LabelHeight)
        LabelsPerRowTB.Text = CStr(cF.LabelsPerRow)
        RowsPerPageTB.Text = CStr(cF.RowsPerPage)
        PageGapHorzTB.Text = CStr(cF.PageGapHorz)
        PageGapVertTB.Text = CStr(cF.PageGapVert)
        PageTopMarginTB.Text = CStr(cF.PageTopMargin)
        PageLeftMarginTB.Text = CStr(cF.PageLeftMargin)
        PageRightMarginTB.Text = CStr(cF.PageRightMargin)
        PageBottomMarginTB.Text = CStr(cF.PageBottomMargin)
        LabelTopMarginTB.Text = CStr(cF.LabelTopMargin)
        LabelLeftMarginTB.Text = CStr(cF.LabelLeftMargin)
        LabelRightMarginTB.Text = CStr(cF.LabelRightMargin)
        LabelBottomMarginTB.Text = CStr(cF.LabelBottomMargin)
    End Sub

    Private Sub NewBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewBTN.Click
        openForm = ""
        FormsCB.SelectedIndex = -1
        FormsCB.Text = ""
        TextBoxDescr.Text = ""
        UnitsCB.SelectedIndex = 0
        For Each tb As TextBox In SizeBoxes()
            tb.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Changes the open sheet (UpdateForm) or adds a new one (SaveNewForm). An empty name, a name
    ''' of another sheet and a field that is not a number are refused.
    ''' </summary>
    Private Sub SaveBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveBTN.Click
        Dim formName As String = Trim(FormsCB.Text)
        If formName = "" Then
            MsgBox("Enter a name for the label sheet.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        If formName <> openForm And FormsCB.Items.Contains(formName) Then
            MsgBox(formName & " already exists.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        For Each tb As TextBox In SizeBoxes()
            If Not IsNumeric(tb.Text) Then
                MsgBox("Enter a number in this field.", MsgBoxStyle.Exclamation, Me.Text)
                tb.Focus()
                Exit Sub
            End If
        Next

        Dim cF As New clsCareForm
        cF.FlName = formName
        cF.FDescription = TextBoxDescr.Text
        cF.Units = UnitsCB.SelectedIndex
        cF.LabelWidth = CSng(LabelWidthTB.Text)
        cF.LabelHeight = CSng(LabelHeightTB.Text)
        cF.LabelsPerRow = CShort(LabelsPerRowTB.Text)
        cF.RowsPerPage = CShort(RowsPerPageTB.Text)
        cF.PageGapHorz = CSng(PageGapHorzTB.Text)
        cF.PageGapVert = CSng(PageGapVertTB.Text)
        cF.PageTopMargin = CSng(PageTopMarginTB.Text)
        cF.PageLeftMargin = CSng(PageLeftMarginTB.Text)
        cF.PageRightMargin = CSng(PageRightMarginTB.Text)
        cF.PageBottomMargin = CSng(PageBottomMarginTB.Text)
        cF.LabelTopMargin = CSng(LabelTopMarginTB.Text)
        cF.LabelLeftMargin = CSng(LabelLeftMarginTB.Text)
        cF.LabelRightMargin = CSng(LabelRightMarginTB.Text)
        cF.LabelBottomMargin = CSng(LabelBottomMarginTB.Text)
        If formName = openForm Then
            cF.UpdateForm(formName)
        Else
            cF.SaveNewForm()
        End If
        If formName = CurrForm Then currentFormChanged = True
        FillFormsList(formName)
    End Sub

    ''' <summary>
    ''' Deletes the listed sheet after a question. The default sheet is not deleted.
    ''' </summary>
    Private Sub DeleteBTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteBTN.Click
        Dim formName As String = Trim(FormsCB.Text)
        If Not FormsCB.Items.Contains(formName) Then Exit Sub
        If formName = DfltForm Then
            MsgBox(formName & " is the default label sheet and cannot be deleted.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        If MsgBox("Delete " & formName & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then
            Dim cF As New clsCareForm
            cF.DeleteForm(formName)
            If formName = CurrForm Then currentFormChanged = True
            NewBTN_Click(sender, e)
            FillFormsList("")
        End If
    End Sub

    Private Function SizeBoxes() As TextBox()
        Return New TextBox() {LabelWidthTB, LabelHeightTB, LabelsPerRowTB, RowsPerPageTB, PageGapHorzTB, PageGapVertTB, _
                              PageTopMarginTB, PageLeftMarginTB, PageRightMarginTB, PageBottomMarginTB, _
                              LabelTopMarginTB, LabelLeftMarginTB, LabelRightMarginTB, LabelBottomMarginTB}
    End Function
End Class
