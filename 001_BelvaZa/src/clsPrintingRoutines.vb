' Lays out and prints merged rich-text labels onto a sheet of labels, either straight to the
' printer or through a modal preview. PrintRichTextContents reads the label and its form, converts
' each margin, size and gap to hundredths of an inch, sizes a custom paper to a whole number of
' label rows, picks a printer resolution and attaches the BeginPrint, PrintPage and EndPrint
' handlers to the caller's PrintDocument. PrintDoc_PrintPage then runs once per page. It fills
' label slots row by row with the RTF text after merge codes are replaced from the current merge
' row, and resumes from fields that persist across pages. CurrentLabel and MergeName must be set
' before PrintRichTextContents runs, since it reads the label and merge names from them;
' CheckPrinterMargins stands apart and only reports a chosen printer's printable area.
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing
Imports App.Reporting

''' <summary>
''' Collection of print routines used by both Main and Advanced
''' </summary>
Public Class clsPrintingRoutines
    ''' <summary>
    ''' Label geometry in hundredths of an inch, filled by PrintRichTextContents: 0 to 3 are the
    ''' label's left, right, top and bottom inner margins, 4 and 5 its height and width, 6 and 7 the
    ''' page's left and top margins.
    ''' </summary>
    Private _AreaMargins(8) As Single
    Private _LabelsPerRow As Integer
    Private _RowsPerPage As Integer
    Private _HorzLabelGap As Single
    Private _VertLabelGap As Single
    Private _PrintedText As String
    Private _RTBString As String
    Private _ImageProcess As String
    ''' <summary>
    ''' Labels printed so far for the current merge row; compared with _MergeRecs to decide when to
    ''' move to the next merge row.
    ''' </summary>
    Private _LabelCount As Integer
    ''' <summary>
    ''' Label slots on one page, LabelsPerRow times RowsPerPage as read from the form; caps how many
    ''' labels a single PrintPage call draws.
    ''' </summary>
    Private _LabelLimit As Integer
    Private _TotalCount As Integer
    Private _LabelsWanted As Integer
    ''' <summary>
    ''' Index of the merge-file row whose values currently fill the merge codes; it carries over
    ''' from one page to the next.
    ''' </summary>
    Private _MergeRow As Integer
    ''' <summary>
    ''' Number of labels to print for the current merge row, recounted at each page start and each
    ''' time _MergeRow advances.
    ''' </summary>
    Private _MergeRecs As Integer
    ''' <summary>
    ''' Row count reported by the merge file; _MergeRow only advances while it is below this value.
    ''' </summary>
    Private _LabelRows As Integer
    Private _LabelsPrinted As Integer
    Private _PageCount As Integer
    ''' <summary>
    ''' Read from the user options: 1 starts each new merge row on a fresh line of labels, 2 on a
    ''' fresh page, any other value continues in the next free slot.
    ''' </summary>
    Private _MergeRowAction As Integer
    Private _Background As String
    Private _PrintBackgroundImage As String
    Private _Rtb As New RichTextBoxEx
    Private _MergeFile As New MergeFile
    Private _LabelString As String
    Private _BoolPreview As Boolean
    Private _PrintQty As Integer
    Private _CurrentLabel As String
    Private _CurrentMerge As String

    ''' <summary>
    ''' URL detection is turned off only on the box created here; a box supplied through EditorBox
    ''' keeps its own setting.
    ''' </summary>
    Public Sub New()
        _Rtb.DetectUrls = False
    End Sub

    ''' <summary>
    ''' Replaces the rich-text box that PrintPage fills with merged RTF and renders for each label.
    ''' </summary>
    Public WriteOnly Property EditorBox() As RichTextBoxEx
        Set(ByVal value As RichTextBoxEx)
            _Rtb = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the label that ReadLabel loads at the start of each job.
    ''' </summary>
    Public WriteOnly Property CurrentLabel() As String
        Set(ByVal value As String)
            _CurrentLabel = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the merge file used for counting labels, reading rows and as _MergeFile.Name.
    ''' </summary>
    Public WriteOnly Property MergeName() As String
        Set(ByVal value As String)
            _CurrentMerge = value
        End Set
    End Property


    ''' <summary>
    ''' Prepares and starts one print or preview job. ppreview selects a modal preview instead of
    ''' Print; printDoc receives the resolution, paper size and event handlers; iCount is kept in
    ''' _TotalCount and drives the zero-count prompt. The method returns without printing when the
    ''' user cancels that prompt or when the rows needed exceed four times the form's rows.
    ''' </summary>
    Public Sub PrintRichTextContents(ByVal iCount As Integer, ByVal ppreview As Boolean, ByRef printDoc As PrintDocument)
        ' Wrapper routines to replicate legacy Imbedded PrintPage handler. 

        Dim NewLabel As New clsCareLabel()
        Dim NewForm As New clsCareForm
        Dim UserOptions As New clsUserOptionsFile
        Dim worklen(2) As Integer
        Dim MaxRes As PrinterResolution
        Dim labelHeight As Single
        Dim pageBottomMargin As Single

        _TotalCount = iCount
        If ReportGridHelper.IsLoaded = False Then
            NativeMethods.RunChecks()
            NativeMethods.VerifyLicense(0)
        End If
        _BoolPreview = ppreview
        ' cycle through Labels

        If ReportGridHelper.IsPrinting = True And iCount < 1 Then
            ' With IsPrinting set and a count below one, the user must confirm; Cancel, or any
            ' exception from the message box, ends the method before anything is set up.
            Try
                If MsgBox(StringTable.GetString(160788), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, StringTable.GetString(161256)) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        ' get the default value for merge row/col actions

        UserOptions.ReadOptionsFile()
        _MergeRowAction = UserOptions.VarAction
        ' The merge file takes the MergeName value; PrintPage later recounts through
        ' _MergeFile.Name, so both refer to the same file.
        _MergeFile.Name = _CurrentMerge


        ' set default merge line
        _MergeRow = 0
        ' Total labels to print; printing stops when _LabelsPrinted reaches it, so zero gives a
        ' single blank page.
        _LabelsWanted = _MergeFile.CountLabels(_CurrentMerge, ReportGridHelper.DataRootPath)
        _LabelRows = _MergeFile.LabelRowCount
        _LabelsPrinted = 0

        'ReadTempFile form file
        NewLabel.ReadLabel(_CurrentLabel)
        ' Background settings are read once per job and used by PrintPage for every label slot.
        _Background = NewLabel.Background
        _PrintBackgroundImage = NewLabel.PrintBackground
        _ImageProcess = NewLabel.ImageProcess
        _LabelString = NewLabel.LabelForm

        _PrintedText = NewLabel.RTF_Text

        ' Dot-matrix labels have their RTF rewritten by FixDotMatrixCodes using the label's code,
        ' table and line-spacing strings; other labels print their RTF unchanged.
        If NewLabel.DotMatrix = 1 Then
            _PrintedText = FixDotMatrixCodes(NewLabel.RTF_Text, NewLabel.FCode1, NewLabel.FCode2, NewLabel.FCode3, NewLabel.FTable1, NewLabel.FTable2, NewLabel.FTable3, NewLabel.FFLineSpacing)
        End If

        ' Picks the highest of the 1200, 600 and 300 DPI horizontal resolutions the printer lists,
        ' taking Y from the same entry; a printer listing 300 and 600 ends with X = 600. Each test
        ' only raises MaxRes, so list order does not matter.
        MaxRes = New PrinterResolution With {.X = 0, .Y = 0}
        For Each Res As PrinterResolution In printDoc.PrinterSettings.PrinterResolutions
            If Res.X = 1200 And MaxRes.X < Res.X Then
                MaxRes.X = 1200
                MaxRes.Y = Res.Y
            End If
            If Res.X = 600 And MaxRes.X < Res.X Then
                MaxRes.X = 600
                MaxRes.Y = Res.Y
            End If
            If Res.X = 300 And MaxRes.X < Res.X Then
                MaxRes.X = 300
                MaxRes.Y = Res.Y
            End If
        Next
        ' If none of the three resolutions is listed, X stays 0 and the printer's own default
        ' resolution is kept.
        If MaxRes.X > 0 Then
            printDoc.DefaultPageSettings.PrinterResolution = MaxRes
        End If

        _RTBString = String.Empty

        ' The form named by the label supplies labels per row, rows per page and all the geometry
        ' converted below.
        NewForm.ReadForm(NewLabel.LabelForm)
        _LabelsPerRow = NewForm.LabelsPerRow
        _RowsPerPage = NewForm.RowsPerPage

        ' grab non printable area of page
        ' created for Avery 5160 page height is > 11 inches 
        'get first entry of papersize array
        worklen(0) = printDoc.DefaultPageSettings.PaperSize.Width
        ' m_workRows starts at the form's row count and can only grow; the paper height is built
        ' from it.
        Dim m_rowsPerPage As Integer = NewForm.RowsPerPage
        Dim m_workRows As Integer
        m_workRows = m_rowsPerPage

        ' _LabelLimit uses the form's row count as read here, before m_workRows can raise
        ' _RowsPerPage further down.
        _LabelLimit = _LabelsPerRow * _RowsPerPage

        'dim to inches for label pitch array for printing 
        _AreaMargins(0) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelLeftMargin) * 100
        _AreaMargins(1) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelRightMargin) * 100
        _AreaMargins(2) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelTopMargin) * 100
        _AreaMargins(3) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelBottomMargin) * 100
        _AreaMargins(4) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelHeight) * 100
        _AreaMargins(5) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelWidth) * 100
        _AreaMargins(6) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.PageLeftMargin) * 100
        _AreaMargins(7) = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.PageTopMargin) * 100
        _HorzLabelGap = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.PageGapHorz) * 100
        _VertLabelGap = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.PageGapVert) * 100

        ' These two stay in inches for the height calculation that follows.
        labelHeight = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.LabelHeight)
        pageBottomMargin = ReportGridHelper.ToInches(CShort(NewForm.Units), NewForm.PageBottomMargin)

        ' Page height in inches is top margin + bottom margin + rows × label height + (rows − 1) ×
        ' gap. Times 10, its distance from the nearest whole number (at most 0.5) must not exceed
        ' labelHeight + 0.05, or a row is added. Example: margins 0.5 and 0.5, label 0.25, no gap,
        ' 3 rows give 17.5; CInt rounds to 18, distance 0.5 > 0.30, so 4 rows give 20.0 and the
        ' loop stops. Labels 0.45 inch or taller never trigger it.
        While (Math.Abs((_AreaMargins(7) / 100 + pageBottomMargin + labelHeight * (m_workRows) + _VertLabelGap / 100 * (m_workRows - 1)) * 10 - CInt((_AreaMargins(7) / 100 + pageBottomMargin + labelHeight * (m_workRows) + _VertLabelGap / 100 * (m_workRows - 1)) * 10)) > (labelHeight + 0.05))
            m_workRows += 1
        End While

        'convert inches to hundredths for the current page height 
        worklen(1) = CInt(((labelHeight * m_workRows) + (_VertLabelGap / 100 * (m_workRows - 1))) * 100 + ((_AreaMargins(7) / 100 + pageBottomMargin) * 100))

        ' worklen(1) above is the same height in hundredths; the 4-row example gives 100 + 100 =
        ' 200. Needing more than four times the form's rows shows a message and starts no job.
        If (m_workRows / m_rowsPerPage) > 4 Then
            MsgBox(StringTable.GetString(161275), MsgBoxStyle.Critical, StringTable.GetString(161539))
            Exit Sub
        End If

        ' When rows were added, PrintPage lays out the larger count and the user is told; the
        ' paper height already includes them.
        If _RowsPerPage < m_workRows Then
            _RowsPerPage = m_workRows
            MsgBox(StringTable.GetString(161560), MsgBoxStyle.Information, StringTable.GetString(161700))
        End If
        ' reset label pointer to first record
        _PageCount = 0

        ' The handlers go on the caller's PrintDocument and read this instance's fields throughout
        ' the job.
        AddHandler printDoc.BeginPrint, New PrintEventHandler(AddressOf Me.PrintDoc_BeginPrint)
        AddHandler printDoc.PrintPage, New PrintPageEventHandler(AddressOf Me.PrintDoc_PrintPage)
        AddHandler printDoc.EndPrint, New PrintEventHandler(AddressOf Me.PrintDoc_EndPrint)

        ' Custom paper from the current default paper width and the computed height, both in
        ' hundredths of an inch as PaperSize expects.
        printDoc.DefaultPageSettings.PaperSize = New PaperSize(StringTable.GetString(151194), worklen(0), worklen(1))

        _PrintQty = 0
        If _BoolPreview = True Then

            Using ppd = New PrintPreviewDialog
                ppd.Document = printDoc
                ppd.WindowState = FormWindowState.Maximized
                With ppd

                    ' The print button is hidden: .NET's dialog holds it in a ToolStrip (second
                    ' control), Mono's in a ToolBar (first control).
                    If TypeOf .Controls(1) Is ToolStrip Then
                        CType(ppd.Controls(1), ToolStrip).Items(0).Enabled = False
                        CType(.Controls(1), ToolStrip).Items(0).Visible = False
                    Else
                        CType(.Controls(0), ToolBar).Buttons(0).Visible = False
                    End If

                    ' this is a temporary print preview dialog so we can use the ShowDialog 
                    ' method without worrying about visibile or not. It also ensures that the preview 
                    ' dialog is display modally to stop multiple previews from being displayed 
                    ' by accident.'

                    .ShowDialog()
                    .Dispose()

                End With
            End Using

        Else
            ' Print raises BeginPrint, then PrintPage for each page, then EndPrint, all handled
            ' below.
            printDoc.Print()
        End If
    End Sub
    ''' <summary>
    ''' Attached for BeginPrint but empty; job setup happens in PrintRichTextContents before
    ''' printing starts.
    ''' </summary>
    Private Sub PrintDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
    End Sub
    ''' <summary>
    ''' Draws one page of labels: merges the RTF for the current merge row, computes each slot's
    ''' position in twips, optionally paints a background image per slot, renders the RTF into each
    ''' slot and advances the merge row when its label count is used up. Counters kept in fields let
    ''' the next call continue where this one stopped.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' this routine keeps track of the intervals so that outer labels 
        ' always match

        Dim LabelsOnPage As Integer
        Dim RtbLabelIdx As Integer = 0
        Dim RtbRowIdx As Integer = 0
        ' PrintableArea and the hard margins are in hundredths of an inch, matching _AreaMargins.
        Dim RectPrintableArea As RectangleF = ev.PageSettings.PrintableArea ' non printable page area 
        Dim LeftMargin As Single = CType(sender.PrinterSettings.DefaultPageSettings.HardMarginX, Single) 'get default page settings print margin X-Component
        Dim TopMargin As Single = CType(sender.PrinterSettings.DefaultPageSettings.HardMarginY, Single) ' get default page settings print margin Y-Component
        Dim wlicense As New clsSentinelKey
        Dim arealicense As New clsSentinelKeysLicense
        Dim BackgroundImage As New PictureBox
        Dim marginColumnx As Integer
        Dim marginRowx As Integer

        If ReportGridHelper.IsLoaded = False Then
            NativeMethods.RunChecks()
            NativeMethods.VerifyLicense(0)
        End If

        ' Recounted at every page start for the merge row the previous page ended on.
        _MergeRecs = _MergeFile.CountLabels(_CurrentMerge, _MergeRow, ReportGridHelper.DataRootPath)

        _RTBString = _PrintedText
        ' replace merge codes with actual data values
        If ReportGridHelper.IsPrinting Then
            _Rtb.Rtf = ReplaceMergeCodesFooPrinter(_PrintedText)
            _Rtb.Rtf = ReplaceMergeCodes(_MergeFile, _Rtb.Rtf, _MergeRow)
        Else
            _Rtb.Rtf = ReplaceMergeCodes(_MergeFile, _PrintedText, _MergeRow)
        End If

        Dim printableArea(4) As Integer

        ' Printable area as top, bottom, left and right in twips, the same order labelArea uses
        ' when both go to FormatRange.
        printableArea(0) = HundredthsToTwips(CInt(RectPrintableArea.Top))
        printableArea(1) = HundredthsToTwips(CInt(RectPrintableArea.Bottom))
        printableArea(2) = HundredthsToTwips(CInt(RectPrintableArea.Left))
        printableArea(3) = HundredthsToTwips(CInt(RectPrintableArea.Right))

        'Create Marginx array Value in inches*1440/600 = Pixels
        'Create Matgin array Value in inches*1440/600 = Pixels
        Dim marginx(_LabelsPerRow) As Single
        ' Upper bound _RowsPerPage + 1 lets the row step at the end of the loop read an entry one
        ' or two past the last row, left at zero, without leaving the array.
        Dim marginy(_RowsPerPage + 1) As Single
        Dim plusx As Single
        Dim plusy As Single
        Dim checkmarginxpos As Single
        Dim checkmarginypos As Single


        'Calculate marginal Rows current label position in pixels
        If TopMargin > 0 Then
            ' Offset of the first label's text from the printable origin: label top margin + page
            ' top margin − hard margin, in hundredths; with no hard margin the offset is 0.
            checkmarginypos = CInt(_AreaMargins(2) + _AreaMargins(7) - TopMargin)
        Else
            checkmarginypos = 0
        End If

        'Calculate Marginal Columns current label position in pixels
        If LeftMargin > 0 Then
            checkmarginxpos = CInt(_AreaMargins(0) + _AreaMargins(6) - LeftMargin)

        Else
            checkmarginxpos = 0
        End If

        ' Column offsets in twips, each column adding label width plus horizontal gap; width 262.5
        ' and gap 12.5 put column 1 at 275 hundredths past the first, 3960 twips.
        For intCount = 0 To _LabelsPerRow - 1
            plusx = (_AreaMargins(5) + _HorzLabelGap) * (intCount)
            marginx(intCount) = HundredthsToTwips(CInt(checkmarginxpos + plusx))
        Next
        For intCount = 0 To _RowsPerPage - 1
            plusy = (_AreaMargins(4) + _VertLabelGap) * (intCount)
            marginy(intCount) = HundredthsToTwips(CInt(checkmarginypos + plusy))
        Next
        ' Text area inside a label in twips: width minus left and right inner margins, and height
        ' minus the bottom margin.
        marginColumnx = HundredthsToTwips(CInt(_AreaMargins(5) - _AreaMargins(1) - _AreaMargins(0)))
        marginRowx = HundredthsToTwips(CInt(_AreaMargins(4) - _AreaMargins(3)))

        Dim labelArea(4) As Integer
        ' The PictureBox only holds the image and its layout; if loading fails, _Background is
        ' cleared so drawing it per slot is skipped.
        If _PrintBackgroundImage = StringTable.GetString(149791) Then
            Try
                Select Case _ImageProcess
                    Case StringTable.GetString(149788)
                        BackgroundImage.BackgroundImageLayout = ImageLayout.None
                    Case StringTable.GetString(149791)
                        BackgroundImage.BackgroundImageLayout = ImageLayout.None
                    Case StringTable.GetString(150978)
                        BackgroundImage.BackgroundImageLayout = ImageLayout.Zoom
                    Case Else
                        BackgroundImage.BackgroundImageLayout = ImageLayout.Stretch
                End Select

                BackgroundImage.BackgroundImage = Image.FromFile(_Background)

            Catch ex As Exception
                _Background = String.Empty
            End Try
        End If

        ' _LabelsPrinted and _MergeRow are fields, so each page resumes where the previous one
        ' stopped.
        While LabelsOnPage < _LabelLimit And _LabelsPrinted < _LabelsWanted And RtbRowIdx < _RowsPerPage

            labelArea(0) = marginy(RtbRowIdx)
            labelArea(1) = labelArea(0) + marginRowx
            labelArea(2) = marginx(RtbLabelIdx)
            labelArea(3) = labelArea(2) + marginColumnx
            ' labelArea is in twips, so dividing by 14.4 turns the slot's left and top back into
            ' hundredths of an inch, the Graphics units used for the image.
            Dim spointPicture As New Point(CInt(labelArea(2) / 14.4), CInt(labelArea(0) / 14.4))

            If _Background <> String.Empty And _PrintBackgroundImage = 1 Then
                ' Process print image mode; the image is read once a page and disposed at its end.
                If BackgroundImage.BackgroundImage Is Nothing Then BackgroundImage.BackgroundImage = Image.FromFile(_Background)
                ' One brush per label, disposed after drawing; mode 1 tiles the image over the
                ' label's inner area, other modes draw it scaled into that area with small
                ' offsets.
                Dim brush As New TextureBrush(BackgroundImage.BackgroundImage, System.Drawing.Drawing2D.WrapMode.Tile)
                BackgroundImage.Width = _AreaMargins(5) - _AreaMargins(1) - _AreaMargins(0)
                BackgroundImage.Height = _AreaMargins(4) - _AreaMargins(3) - _AreaMargins(2)
                If _ImageProcess = 1 Then
                    ev.Graphics.FillRectangle(brush, New RectangleF(spointPicture.X - checkmarginxpos, spointPicture.Y - checkmarginypos, BackgroundImage.Width, BackgroundImage.Height))
                Else

                    ev.Graphics.DrawImage(BackgroundImage.BackgroundImage, New RectangleF(spointPicture.X - 2, spointPicture.Y, BackgroundImage.Width - 2, BackgroundImage.Height - 3))

                End If

                brush.Dispose()

            End If

            ' print 

            _PageCount = 0
            ' Every slot renders the whole text from character 0 into its labelArea, so each label
            ' gets the complete merged text.
            _PageCount = _Rtb.FormatRange(False, ev, _PageCount, _Rtb.TextLength, printableArea, labelArea)
            LabelsOnPage += 1
            _LabelCount += 1
            _LabelsPrinted += 1

            RtbLabelIdx += 1
            ' Once the current merge row has produced its label count and more rows remain, the
            ' next row is merged and counted, and _LabelCount restarts at 0.
            If _LabelCount = _MergeRecs AndAlso _MergeRow < _LabelRows Then
                _MergeRow += 1
                If ReportGridHelper.IsPrinting Then
                    _Rtb.Rtf = ReplaceMergeCodesFooPrinter(_PrintedText)
                    _Rtb.Rtf = ReplaceMergeCodes(_MergeFile, _Rtb.Rtf, _MergeRow)
                Else
                    _Rtb.Rtf = ReplaceMergeCodes(_MergeFile, _PrintedText, _MergeRow)
                End If

                _MergeRecs = _MergeFile.CountLabels(_MergeFile.Name, _MergeRow, ReportGridHelper.DataRootPath)
                _LabelCount = 0

                ' Action 1 starts the next merge row at the start of the next line of labels.
                If _MergeRowAction = 1 Then
                    RtbLabelIdx = 0
                    RtbRowIdx += 1
                End If
                ' Action 2 pushes every index to its limit, ending the loop so the next merge row
                ' begins on a new page.
                If _MergeRowAction = 2 Then
                    RtbLabelIdx = _LabelsPerRow
                    RtbRowIdx = _RowsPerPage
                    LabelsOnPage = _LabelLimit
                End If

            End If
            ' A full row wraps to the first column of the next row.
            If RtbLabelIdx = _LabelsPerRow Then
                RtbLabelIdx = 0
                RtbRowIdx += 1
                labelArea(0) = marginy(RtbRowIdx)
                labelArea(1) = labelArea(0) + marginRowx
            End If
        End While

        If ReportGridHelper.IsLoaded = False Then
            NativeMethods.RunChecks()
            NativeMethods.VerifyLicense(0)
        End If

        ' Dont print more than we have labels for 
        ev.HasMorePages = _LabelsPrinted < _LabelsWanted

        wlicense.Dispose()
        ' The image loaded for this page is disposed here, so each page loads it afresh.
        If BackgroundImage.BackgroundImage IsNot Nothing Then BackgroundImage.BackgroundImage.Dispose()
        BackgroundImage.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the text up to 8 characters past the first marker, appends the non-empty tables mf1 to
    ''' mf3 (mf2 and mf3 with one token swapped), a fixed block, CR LF and the text from the second
    ''' marker on. Absent codes are renumbered from their characters at index 3 and 4 plus one, so
    ''' "12" becomes 13 after a fixed prefix. lspace is then removed and each code and its fixed
    ''' token replaced. If the second marker is missing, Substring(-1) throws.
    ''' </summary>
    Private Shared Function FixDotMatrixCodes(ByVal rtftext As String, ByVal cd1 As String, ByVal cd2 As String, ByVal cd3 As String, ByVal mf1 As String, ByVal mf2 As String, ByVal mf3 As String, ByVal lspace As String) As String
        Dim ctdref As Integer
        Dim workline As String = rtftext

        Dim InputString As New System.Text.StringBuilder
        Dim posit As Integer = rtftext.IndexOf(StringTable.GetString(161837)) + 8
        Dim foundCode As String = rtftext.Substring(0, posit)
        InputString.Append(foundCode)
        posit = rtftext.IndexOf(StringTable.GetString(161854))
        foundCode = rtftext.Substring(posit)

        If mf1 <> String.Empty Then
            InputString.Append(mf1)
        End If

        If mf2 <> String.Empty Then
            Dim work As String = mf2.Replace(StringTable.GetString(161875), StringTable.GetString(161882))
            InputString.Append(work)
        End If

        If mf3 <> String.Empty Then
            Dim work As String = mf3.Replace(StringTable.GetString(161875), StringTable.GetString(161889))
            InputString.Append(work)
        End If

        ' add the final image block 
        InputString.Append(StringTable.GetString(161896))
        InputString.Append(ControlChars.Cr)
        InputString.Append(ControlChars.Lf)
        InputString.Append(foundCode)

        workline = InputString.ToString()
        InputString = Nothing

        If cd1 <> String.Empty Then
            If InStr(workline, cd1) = 0 Then
                ctdref = CInt(cd1.Substring(3, 2)) + 1
                cd1 = StringTable.GetString(161899) & CStr(ctdref)
            End If
        End If

        If cd2 <> String.Empty Then
            If InStr(workline, cd2) = 0 Then
                ctdref = CInt(cd2.Substring(3, 2)) + 1
                cd2 = StringTable.GetString(161899) & CStr(ctdref)
            End If
        End If

        If cd3 <> String.Empty Then
            If InStr(workline, cd3) = 0 Then
                ctdref = CInt(cd3.Substring(3, 2)) + 1
                cd3 = StringTable.GetString(161899) & CStr(ctdref)
            End If
        End If

        If lspace <> String.Empty Then
            ' Regex.Escape makes lspace and the codes below match as literal text.
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(lspace), "")
        End If

        If cd1 <> String.Empty Then

            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(cd1), StringTable.GetString(161875))
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(StringTable.GetString(161906)), StringTable.GetString(161875))

        End If

        If cd2 <> String.Empty Then
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(cd2), StringTable.GetString(161882))
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(StringTable.GetString(161919)), StringTable.GetString(161882))
        End If
        If cd3 <> String.Empty Then
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(cd3), StringTable.GetString(161889))
            workline = System.Text.RegularExpressions.Regex.Replace(workline, System.Text.RegularExpressions.Regex.Escape(StringTable.GetString(161932)), StringTable.GetString(161889))
        End If

        Return workline
    End Function

    ''' <summary>
    ''' 1440 twips per inch over 100 gives 14.4 per hundredth, so 25 hundredths become 360 twips;
    ''' Convert.ToInt32 rounds to nearest, halves to even.
    ''' </summary>
    Private Shared Function HundredthsToTwips(ByVal hundredths As Integer) As Integer
        Return Convert.ToInt32(hundredths * 14.4)
    End Function

    Private Sub PrintDoc_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' Runs once after the last page, pairing the per-label FormatRange calls with one
        ' FormatRangeDone.
        _Rtb.FormatRangeDone()
    End Sub
    ''' <summary>
    ''' Reads row mergeRow of the file named by _CurrentMerge and fills ten patterns with Var(0) to
    ''' Var(9). Each value has "$" doubled because Regex.Replace reads "$" in a replacement as a
    ''' group reference, so "$5" is written as "$$5" and prints as "$5". Any exception, such as from
    ''' a Nothing value, returns an empty string instead of partly replaced text.
    ''' </summary>
    Private Function ReplaceMergeCodes(ByVal mfile As MergeFile, ByVal rtftext As String, ByVal mergeRow As Integer) As String
        Dim result As String

        ' Loads merge row mergeRow; Var(0) to Var(9) fill the ten placeholders in order.
        mfile.ReadMergeFileLine(_CurrentMerge, mergeRow, ReportGridHelper.DataRootPath)
        result = rtftext

        Try

            result = Regex.Replace(result, StringTable.GetString(161945), mfile.Var(0).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(161958), mfile.Var(1).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(161971), mfile.Var(2).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(161984), mfile.Var(3).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(161997), mfile.Var(4).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(162010), mfile.Var(5).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(162023), mfile.Var(6).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(162036), mfile.Var(7).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(162049), mfile.Var(8).Replace("$", "$$"))
            result = Regex.Replace(result, StringTable.GetString(162062), mfile.Var(9).Replace("$", "$$"))

        Catch ex As Exception
            result = String.Empty
        End Try

        Return result

    End Function
    ''' <summary>
    ''' If the tag is found past index 0, text is kept through position + 3, the character at
    ''' position + 4 is dropped, and the tag plus a fixed string go before the rest; a tag at 10
    ''' keeps 0 to 13, drops 14, resumes at 15. At 0 or absent, the tag is just prefixed. The String
    ''' comes back as Object for the Rtf assignment.
    ''' </summary>
    Private Shared Function ReplaceMergeCodesFooPrinter(ByVal str As String) As Object
        ' Universal add image tag Print Module 
        Dim workblock As New System.Text.StringBuilder
        Dim position As Integer
        Dim imagetag As String = StringTable.GetString(162077)
        Dim workstr As String
        position = str.IndexOf(imagetag)

        If position > 0 Then
            workblock.Append(str.Substring(0, position + 4))
            workstr = str.Substring(position + 5)
            workblock.Append(imagetag)
            workblock.Append(StringTable.GetString(162088))
            workblock.Append(workstr)
        Else
            workblock.Append(imagetag)
            workblock.Append(str)
        End If

        Return workblock.ToString()
    End Function

    ''' <summary>
    ''' Shows the shared printer dialog, then returns left, right, top and bottom of that printer's
    ''' default printable area in hundredths of an inch. The values are read whatever the dialog
    ''' returns; the array has five elements and index 4 stays 0.
    ''' </summary>
    Public Function CheckPrinterMargins() As Single()
        ' this routine returns the physical printable area 
        ' as required to modify existing Forms due to cut field errors

        Dim docNew As New Printing.PrintDocument
        Try
            Dim value(4) As Single
            Dim dlg As New PrintDialog
            dlg = ReportGridHelper.PrinterDialog
            dlg.ShowDialog()
            docNew.PrinterSettings = dlg.PrinterSettings
            Dim pArea As RectangleF = docNew.DefaultPageSettings.PrintableArea
            value(0) = pArea.Left
            value(1) = pArea.Right
            value(2) = pArea.Top
            value(3) = pArea.Bottom
            dlg.Dispose()
            Return value
        Finally
            If docNew IsNot Nothing Then
                docNew.Dispose()
            End If
        End Try

    End Function

End Class
