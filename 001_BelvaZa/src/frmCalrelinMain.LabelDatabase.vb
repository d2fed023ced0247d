Imports App.Reporting

Partial Public Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

#Region "Load and save the label shown"
    ''' <summary>
    ''' Puts a stored label into the editor. An empty name, the empty marker or a name that is not
    ''' in the label database leave the editor as it is.
    ''' </summary>
    Private Sub LoadLabelFromDB(ByVal labelName As String)
        Dim lLabel As New clsCareLabel

        If labelName = String.Empty Or labelName = cNoForm Then Exit Sub
        lLabel.ReadLabel(labelName)
        If lLabel.LabelName = String.Empty Then Exit Sub

        _currentLabel = lLabel.LabelName
        _currentForm = lLabel.LabelForm
        _dotMatrix = lLabel.DotMatrix
        _fontTable1 = lLabel.FTable1
        _fontTable2 = lLabel.FTable2
        _fontTable3 = lLabel.FTable3
        _fontCode1 = lLabel.FCode1
        _fontCode2 = lLabel.FCode2
        _fontCode3 = lLabel.FCode3
        _lineSpacing = lLabel.FFLineSpacing
        If _dotMatrix = 0 Then
            LabelFormPanel.BackColor = Color.Lime
        Else
            LabelFormPanel.BackColor = Color.RoyalBlue
        End If
        PageSetup(labelName)
        LabelContentsRTB.Rtf = lLabel.RTF_Text

        ' Only FF097 tiles the background, as in the label selector's preview. A missing or empty
        ' path ends in the Catch.
        Try
            If lLabel.ImageProcess = FF097 Then
                WriteLabelPB.BackgroundImageLayout = ImageLayout.Tile
            Else
                WriteLabelPB.BackgroundImageLayout = ImageLayout.Stretch
            End If
            WriteLabelPB.BackgroundImage = Image.FromFile(lLabel.Background)
            _background = lLabel.Background
        Catch ex As Exception
            WriteLabelPB.BackgroundImage = Nothing
            _background = String.Empty
        End Try

        LabelFormPanel.Visible = True
        ToolStripStatusLabel2.Text = _currentForm
        ToolStripStatusLabel4.Text = _currentLabel
        PrintTSB.Enabled = True
        PrintMI.Enabled = True
        DeleteTSB.Enabled = True
        DeleteMenuItem.Enabled = True
        _fileModified = False
    End Sub

    ''' <summary>
    ''' Yes saves the label shown and returns True; No returns False.
    ''' </summary>
    Private Function CautionSaveIsRecommended() As Boolean
        If MsgBox(LocalizedResources.ChangesNotSaved, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Changes Not Saved") = MsgBoxResult.Yes Then
            SaveFile()
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Saves the label shown without a dialog, with the fields the label selector's save writes. A
    ''' label with no name goes through the save dialog.
    ''' </summary>
    Private Sub SaveFile()
        Dim lLabel As New clsCareLabel
        Dim lIsNew As Boolean

        If _currentLabel = String.Empty Or _currentLabel = cNoForm Then
            SaveLabelAs()
            Exit Sub
        End If

        ' Reading first keeps a stored label's description and printing choices. A new label
        ' takes the background printing chosen in the new-label dialog.
        lLabel.ReadLabel(_currentLabel)
        lIsNew = lLabel.LabelName = String.Empty
        If lIsNew Then lLabel.PrintBackground = ReportGridHelper.PrintBackgroundCode
        With lLabel
            .RTF_Text = LabelContentsRTB.Rtf
            .LabelForm = _currentForm
            .DotMatrix = _dotMatrix
            ' Slot n's "TABLE1" becomes "TABLE" & n - 1, as the label selector's save renumbers it.
            .FTable1 = _fontTable1.Replace("TABLE1", "TABLE0")
            .FTable2 = _fontTable2
            .FTable3 = _fontTable3.Replace("TABLE1", "TABLE2")
            .FCode1 = _fontCode1
            .FCode2 = _fontCode2
            .FCode3 = _fontCode3
            .Background = _background
            If WriteLabelPB.BackgroundImageLayout = ImageLayout.Tile Then
                .ImageProcess = FF097
            Else
                .ImageProcess = FF100
            End If
            .FFLineSpacing = _lineSpacing
        End With
        If lIsNew Then
            lLabel.SaveNewLabel(_currentLabel)
        Else
            lLabel.UpdateLabel(_currentLabel)
        End If
        _fileModified = False
    End Sub

    ''' <summary>
    ''' A recently edited label opens as Open opens it. The slot that holds no label sets the
    ''' current form and label to the empty marker.
    ''' </summary>
    Private Sub UpdateLabelContent(ByVal labelName As String)
        If LabelFormPanel.Width > 0 And _currentForm <> String.Empty And _currentForm <> cNoForm And _fileModified Then
            CautionSaveIsRecommended()
        End If
        If labelName = cNoLabel Then
            _currentForm = cNoForm
            _currentLabel = cNoForm
        Else
            LoadLabelFromDB(labelName)
        End If
    End Sub
#End Region
#Region "Centralize common pagesetup statements"
    ''' <summary>
    ''' Lays the editor out for the label's form, or for the current form when the label is not
    ''' stored yet, and redraws the rulers. The text stays as it is.
    ''' </summary>
    Private Sub PageSetup(ByVal labelName As String)
        Dim lLabel As New clsCareLabel
        Dim lForm As New clsCareForm

        lLabel.ReadLabel(labelName)
        If lLabel.LabelForm <> String.Empty Then _currentForm = lLabel.LabelForm
        If lForm.ReadForm(_currentForm) Then
            Using g As Graphics = Me.CreateGraphics()
                ReportGridHelper.LayoutPanels(ReportGridHelper.ComputePrintAreas(g, lForm, _calibrationValue), LabelFormPanel, LabelContentsRTB, WriteLabelPB)
            End Using
        End If
        HorzRuler.Invalidate()
        VertRuler.Invalidate()
    End Sub
#End Region
#Region "Dot matrix font tables"
    ''' <summary>
    ''' Records the printer font (replacement) that a dot-matrix screen font stands for. The screen
    ''' font is known in the label's RTF by its size code in half points (10 pt gives \fs20), and
    ''' the table entry carries the "TABLE1" token that saving renumbers for its slot. A code
    ''' already recorded keeps its slot; a new one takes the first free slot, or slot 3.
    ''' </summary>
    Private Sub UpdateStandardFontTable(ByVal replacement As String, ByVal screenFont As Font)
        Dim lCode As String = "\fs" & CInt(screenFont.SizeInPoints * 2)
        Dim lTable As String = "{\fTABLE1\fnil " & replacement & ";}"

        If _fontCode1 = String.Empty Or _fontCode1 = lCode Then
            _fontTable1 = lTable
            _fontCode1 = lCode
        ElseIf _fontCode2 = String.Empty Or _fontCode2 = lCode Then
            _fontTable2 = lTable
            _fontCode2 = lCode
        Else
            _fontTable3 = lTable
            _fontCode3 = lCode
        End If
        _fileModified = True
        SaveTSB.Enabled = True
        SaveMI.Enabled = True
    End Sub
#End Region

End Class
