' Keeps a three-entry recent-files list stored through clsUserOptionsFile, draws and drags the
' on-screen rulers, and handles toolbar actions for alignment, font choice and
' bold/italic/underline in the label's rich text box. Each ruler's Paint handler calls an inch or
' metric routine chosen by _units, and each routine scales its ticks by the screen DPI plus
' _calibrationValue. The calibration and options dialogs change those two fields, then invalidate
' both rulers to force a repaint. Dragging depends on the _verticalDragActive and
' _horizontalDragActive flags, which mouse-down sets, mouse-up clears and the mouse-move handlers
' read.
Imports App.Reporting

Partial Public Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

#Region "Class level variables"
#End Region

#Region "Sub to manage the list of recently opened files"
    ''' <summary>
    ''' Keeps the list newest-first across three slots, with "&lt;EMPTY LIST&gt;" marking an unused
    ''' slot. Given A,B,C: adding B gives B,A,C, adding C gives C,A,B, and adding D gives D,A,B, so
    ''' C is dropped. A blank or whitespace-only name changes nothing.
    ''' </summary>
    Private Sub AddRecentFile(ByVal recentfile As String)
        Dim rfile As New clsUserOptionsFile
        Dim templ As String
        Dim idx As Integer
        Dim changed As Boolean
        Dim locked As Boolean = True

        If Trim(recentfile) <> String.Empty Then
            ' Loads the stored labels before any comparison, so the reordering works on what was
            ' last saved.
            locked = rfile.ReadOptionsFile
            changed = True
            ' Empty first slot: the new file goes there alone, and changed=False skips both shift
            ' steps below.
            If rfile.RecentLabel1 = "<EMPTY LIST>" Then
                rfile.RecentLabel1 = recentfile
                changed = False
            ElseIf recentfile = rfile.RecentLabel1 Then
                ' The file is already newest, so the sub leaves before updating the menu or
                ' writing the options file.
                Exit Sub
            End If
            If changed Then
                ' With slot 2 empty, the new file goes first and the old first moves down. Slot 3
                ' is left as it is.
                If rfile.RecentLabel2 = "<EMPTY LIST>" Then
                    templ = rfile.RecentLabel1
                    rfile.RecentLabel1 = recentfile
                    rfile.RecentLabel2 = templ
                    changed = False
                ElseIf recentfile = rfile.RecentLabel2 Then
                    templ = rfile.RecentLabel1
                    rfile.RecentLabel1 = recentfile
                    rfile.RecentLabel2 = templ
                    changed = False
                End If
            End If
            ' General case: every entry shifts down one and the old slot 3 value is discarded. A
            ' file already in slot 3 also comes here, so it is not duplicated.
            If changed Then
                rfile.RecentLabel3 = rfile.RecentLabel2
                rfile.RecentLabel2 = rfile.RecentLabel1
                rfile.RecentLabel1 = recentfile
            End If

            ' Finds the Recent submenu inside the File dropdown, then finds each Label item by
            ' reference rather than by position.
            With FileToolStripMenuItem
                idx = .DropDownItems.IndexOf(Recent)
                With CType(.DropDownItems(idx), System.Windows.Forms.ToolStripMenuItem)
                    idx = .DropDownItems.IndexOf(Label1)
                    .DropDownItems(idx).Text = rfile.RecentLabel1
                    idx = .DropDownItems.IndexOf(Label2)
                    ' A missing entry is set to the placeholder in the options object only, so its
                    ' menu text keeps whatever it showed before.
                    If rfile.RecentLabel2 Is Nothing Then
                        rfile.RecentLabel2 = "<EMPTY LIST>"
                    Else
                        .DropDownItems(idx).Text = rfile.RecentLabel2
                    End If
                    idx = .DropDownItems.IndexOf(Label3)
                    If rfile.RecentLabel3 Is Nothing Then
                        rfile.RecentLabel3 = "<EMPTY LIST>"
                    Else
                        .DropDownItems(idx).Text = rfile.RecentLabel3
                    End If
                    ' Saves the reordered labels through UpdateRecent, after the menu has been
                    ' refreshed.
                    locked = rfile.UpdateRecent
                End With
            End With
        End If
    End Sub
#End Region
#Region "Sub to handle ruler calibrations"
    ''' <summary>
    ''' The dialog starts from the current calibration and units. Only OK copies the value back, and
    ''' only the calibration is read back, not the units. Invalidating both rulers raises their
    ''' Paint events, which redraw with the new scale.
    ''' </summary>
    Private Sub OnCalibrateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrateRulerMenuItem.Click
        Dim calibrate As New frmRulerCalibrationForm

        calibrate.CalVal = _calibrationValue
        calibrate.Units = _units
        If calibrate.ShowDialog = Windows.Forms.DialogResult.OK Then
            _calibrationValue = calibrate.CalVal
            HorzRuler.Invalidate()
            VertRuler.Invalidate()
        End If

    End Sub
#End Region
#Region "Centralize common pagesetup statements"
    ''' <summary>
    ''' Makes each ruler 19 inches long in device pixels at the current DPI; at 96 DPI that is 1824
    ''' pixels. Every drawing routine calls this at the start of each paint.
    ''' </summary>
    Private Sub ResizeRulers()

        Dim myg As Graphics

        myg = Me.CreateGraphics()

        VertRuler.Height = CInt(myg.DpiY) * 19
        HorzRuler.Width = CInt(myg.DpiX) * 19
        ' CreateGraphics allocates a new Graphics, so it is disposed here once the DPI has been
        ' read.
        myg.Dispose()

    End Sub
#End Region
#Region "Draw the rulers"

    Private Sub OnVertRulerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles VertRuler.Paint
        Dim g As Graphics = e.Graphics
        DrawVerticalRuler(g)
    End Sub

    Private Sub OnHorzRulerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles HorzRuler.Paint
        Dim g As Graphics = e.Graphics
        DrawHorizontalRuler(g)
    End Sub

    ''' <summary>
    ''' unitScale is pixels per inch: the rounded DpiY plus the calibration offset, so 96 DPI with
    ''' offset 0 gives 96. The loop walks in 1/16-pixel steps from origin 22, and j is the offset
    ''' from that origin. Whole inches get a full tick and the number k-1, starting at 0.
    ''' </summary>
    Private Sub DrawVerticalRuler(ByVal g As Graphics)

        Dim unitScale As Single = CInt(g.DpiY) + CSng(Me._calibrationValue)
        Dim k As Integer = 1
        Dim origin As Short

        If _units = enumUnits.Inches Then
            Dim j As Single
            origin = 22
            ResizeRulers()
            ' Outlines the form's client rectangle, then paints the ruler's whole area yellow as
            ' the background for the ticks.
            g.DrawRectangle(Pens.Black, MyBase.ClientRectangle)
            g.FillRectangle(Brushes.Yellow, 0, 0, VertRuler.Width, VertRuler.Height)
            For i As Single = origin To ((unitScale * VertRuler.Height) + 10) - 0.0625F Step 0.0625
                j = i - origin
                If j Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, 0, i, 25, i)
                    g.DrawString((k - 1).ToString(), Me.Font, Brushes.Black, 0, i, New StringFormat)
                    k = k + 1
                ElseIf (j * 2) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, 0, i, 25, i)
                ElseIf (j * 4) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, 10, i, 25, i)
                ElseIf (j * 8) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, 15, i, 25, i)
                ElseIf (j * 16) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, 20, i, 25, i)
                End If
            Next i
        Else
            DrawVerticalRulerMetric(g)
        End If

    End Sub

    ''' <summary>
    ''' Dividing pixels per inch by about 25.4 gives pixels per millimetre, so 96 DPI gives a step
    ''' of about 3.78 pixels. im counts millimetre ticks from 0. Every tenth tick is a full line
    ''' labelled with the centimetre count k-1, and the others are short lines from x=15.
    ''' </summary>
    Private Sub DrawVerticalRulerMetric(ByVal g As Graphics)

        Dim im As Integer = 0
        Dim inch As Single = CInt(g.DpiY) + CSng(Me._calibrationValue)
        Dim unitScale As Single = (CInt(g.DpiY) + CSng(Me._calibrationValue)) / 25.399986284007
        Dim origin As Short = 22
        Dim k As Integer = 1

        ResizeRulers()
        ResizeRulers()
        g.DrawRectangle(Pens.Black, MyBase.ClientRectangle)
        g.FillRectangle(Brushes.Yellow, 0, 0, VertRuler.Width, VertRuler.Height)
        Dim lim As Single = (unitScale * VertRuler.Height) + 10
        Dim inc As Single = CType(inch / 25.3999862840007, Single)
        Dim i As Single
        For i = origin To lim Step inc
            If im Mod 10 = 0 Then
                g.DrawLine(Pens.Black, 0, i, 25, i)
                g.DrawString((k - 1).ToString(), Me.Font, Brushes.Black, 0, i, New StringFormat)
                k = k + 1
                im = im + 1
            Else
                g.DrawLine(Pens.Black, 15, i, 25, i)
                im = im + 1
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Mirrors the vertical inch ruler on the X axis, scaled by DpiX and starting at origin 23.
    ''' Ticks hang down from y=0, 5, 10, 15 or 20 to y=25, with shorter ticks for finer fractions.
    ''' </summary>
    Private Sub DrawHorizontalRuler(ByVal g As Graphics)

        Dim unitScale As Single = CInt(g.DpiX) + CSng(Me._calibrationValue)
        Dim k As Integer = 1
        Dim origin As Short

        If _units = enumUnits.Inches Then
            Dim j As Single
            origin = 23
            ResizeRulers()
            g.DrawRectangle(Pens.Black, MyBase.ClientRectangle)
            g.FillRectangle(Brushes.Yellow, 0, 0, HorzRuler.Width, HorzRuler.Height)
            For i As Single = origin To ((unitScale * VertRuler.Width) + 10) - 0.0625F Step 0.0625
                j = i - origin
                If j Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, i, 0, i, 25)
                    g.DrawString((k - 1).ToString(), Me.Font, Brushes.Black, i, 0, New StringFormat)
                    k = k + 1
                ElseIf (j * 2) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, i, 5, i, 25)
                ElseIf (j * 4) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, i, 10, i, 25)
                ElseIf (j * 8) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, i, 15, i, 25)
                ElseIf (j * 16) Mod unitScale = 0 Then
                    g.DrawLine(Pens.Black, i, 20, i, 25)
                End If
            Next i
        Else
            DrawHorizontalRulerMetric(g)
        End If

    End Sub

    ''' <summary>
    ''' Horizontal counterpart of the metric ruler. im starts at the Integer default of 0, so the
    ''' first tick is a full labelled centimetre mark. Its Mod test is inverted compared with the
    ''' vertical version but picks the same ticks.
    ''' </summary>
    Private Sub DrawHorizontalRulerMetric(ByVal g As Graphics)

        Dim im As Integer
        Dim inch As Single = CInt(g.DpiY) + CSng(Me._calibrationValue)
        Dim unitScale As Single = (CInt(g.DpiY) + CSng(Me._calibrationValue)) / 25.399986284007
        Dim origin As Short = 22
        Dim k As Integer = 1

        ResizeRulers()
        g.DrawRectangle(Pens.Black, MyBase.ClientRectangle)
        g.FillRectangle(Brushes.Yellow, 0, 0, HorzRuler.Width, HorzRuler.Height)
        For i As Single = origin To ((unitScale * VertRuler.Height) + 10) Step CType(inch / 25.3999862840007, Single)
            If im Mod 10 <> 0 Then
                g.DrawLine(Pens.Black, i, 15, i, 25)
                im = im + 1
            Else
                g.DrawLine(Pens.Black, i, 0, i, 25)
                g.DrawString((k - 1).ToString(), Me.Font, Brushes.Black, i, 0, New StringFormat)
                k = k + 1
                im = im + 1
            End If
        Next i

    End Sub


    ''' <summary>
    ''' e.X is relative to the ruler. Adding Left turns it into a parent coordinate, and subtracting
    ''' Width puts the ruler's right edge under the pointer. The clamp stops the ruler going past
    ''' the left edge.
    ''' </summary>
    Private Sub OnVertRulerMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VertRuler.MouseMove
        Dim xpos As Long
        If (Me._verticalDragActive) Then
            xpos = e.X - VertRuler.Width + VertRuler.Left
            If (xpos < 0) Then
                xpos = 0
            End If
            VertRuler.Left = CInt(xpos)
        End If
    End Sub

    ''' <summary>
    ''' Moves reported by Panel1 use panel coordinates adjusted by the form's AutoScrollPosition. A
    ''' vertical drag wins and exits early, so both rulers never move on one event.
    ''' </summary>
    Private Sub OnPanelMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        Dim ypos As Long
        If (Me._verticalDragActive) Then
            ypos = e.X + MyBase.AutoScrollPosition.X - VertRuler.Width
            If (ypos < 0) Then
                ypos = 0
            End If
            VertRuler.Left = CInt(ypos)
            Exit Sub
        End If
        If Me._horizontalDragActive Then
            ' The same rule on the Y axis: the horizontal ruler's bottom edge follows the pointer,
            ' clamped at 0.
            ypos = e.Y + MyBase.AutoScrollPosition.Y - HorzRuler.Height
            If (ypos < 0) Then
                ypos = 0
            End If
            HorzRuler.Top = CInt(ypos)
        End If
    End Sub

    ''' <summary>
    ''' A double click on the panel puts both rulers back at the top-left corner.
    ''' </summary>
    Private Sub OnRulerCornerClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDoubleClick
        HorzRuler.Top = 0
        VertRuler.Left = 0
    End Sub

    Private Sub OnVertRulerMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VertRuler.MouseDown
        Me._verticalDragActive = True
    End Sub

    Private Sub OnVertRulerMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VertRuler.MouseUp
        Me._verticalDragActive = False
    End Sub

    ''' <summary>
    ''' Releasing the button over the panel ends either drag, so a flag does not stay set when the
    ''' pointer is released off a ruler.
    ''' </summary>
    Private Sub OnPanelMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        Me._verticalDragActive = False
        Me._horizontalDragActive = False
    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorzRuler.Click

    End Sub

    ''' <summary>
    ''' Starting a horizontal drag also clears the vertical flag, so only one ruler follows the
    ''' mouse.
    ''' </summary>
    Private Sub OnHorzRulerMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HorzRuler.MouseDown
        Me._horizontalDragActive = True
        Me._verticalDragActive = False
    End Sub

    Private Sub OnHorzRulerMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HorzRuler.MouseUp
        Me._horizontalDragActive = False
    End Sub

    ''' <summary>
    ''' While dragging, the ruler's bottom edge follows the pointer: e.Y is relative to the ruler,
    ''' so adding Top gives the parent position. The result never goes above 0.
    ''' </summary>
    Private Sub OnHorzRulerMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HorzRuler.MouseMove
        Dim ypos As Long
        If Me._horizontalDragActive Then
            ypos = e.Y - HorzRuler.Height + HorzRuler.Top
            If (ypos < 0) Then
                ypos = 0
            End If
            HorzRuler.Top = CInt(ypos)
        End If
    End Sub

    ''' <summary>
    ''' A double click on the horizontal ruler moves the vertical ruler to the clicked X. It uses
    ''' e.X plus Panel1's scroll offset, minus the ruler width, clamped at 0.
    ''' </summary>
    Private Sub OnPanelVertRulerMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HorzRuler.MouseDoubleClick
        Dim xpos As Long
        xpos = e.X + Panel1.AutoScrollPosition.X - VertRuler.Width

        If xpos < 0 Then
            xpos = 0
        End If
        VertRuler.Left = CInt(xpos)
    End Sub

    ''' <summary>
    ''' A double click on the vertical ruler moves the horizontal ruler to the clicked Y, using the
    ''' same offset and clamp on the other axis.
    ''' </summary>
    Private Sub OnPanelHorzRulerMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VertRuler.MouseDoubleClick
        Dim ypos As Long
        ypos = e.Y + Panel1.AutoScrollPosition.Y - HorzRuler.Height
        If ypos < 0 Then
            ypos = 0
        End If
        HorzRuler.Top = CInt(ypos)
    End Sub

#End Region
#Region "Paragraph Alignment"
    ''' <summary>
    ''' Each alignment button sets the selection alignment, records a code in _alignmentIndex (0
    ''' left, 1 centre, 2 right), and flags the label as modified.
    ''' </summary>
    Private Sub OnAlignLeftClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles JustLeftTSB.Click
        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Left
        Me._alignmentIndex = 0
        MarkLabelModified(sender, e)
    End Sub

    Private Sub OnAlignCenterClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles JustCtrTSB.Click
        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Center
        Me._alignmentIndex = 1
        MarkLabelModified(sender, e)
    End Sub

    Private Sub OnAlignRightClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles JustRightTSB.Click
        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Right
        Me._alignmentIndex = 2
        MarkLabelModified(sender, e)
    End Sub
#End Region
#Region "Invoke the options dialog"
    ''' <summary>
    ''' Any Tag other than "OPTIONS_TAG" after the dialog closes reloads the user options. Units are
    ''' re-read from the options file in every case, and both rulers repaint so a unit change shows
    ''' at once. The form is disposed only after its Tag has been read.
    ''' </summary>
    Private Sub OnOptionsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsMI.Click
        Dim optionform As New frmOptionsScreen


        optionform.ShowDialog()
        If optionform.Tag <> "OPTIONS_TAG" Then
            LoadUserOptions()
        End If

        Dim userfile As New clsUserOptionsFile

        userfile.ReadOptionsFile()
        _units = userfile.Units
        HorzRuler.Invalidate()
        VertRuler.Invalidate()
        optionform.Dispose()

    End Sub
#End Region
#Region "Change font of label"
    Private Sub OnFontClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSelTSB.Click
        Dim dlgresult As DialogResult
        Dim fcount As Single = 0
        Dim fdefault As String = String.Empty
        Dim fontName As String = String.Empty

        ' _dotMatrix 0 uses the standard font dialog, seeded with the current label font if there
        ' is one. An ArgumentException from the dialog is reported as a nonproportional font
        ' choice.
        If Me._dotMatrix = 0 Then
            If Me._labelFont IsNot Nothing Then
                FontDialog1.Font = Me._labelFont
            Else
                FontDialog1.Font = Nothing
            End If
            FontDialog1.ShowApply = True
            Try
                If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' On OK the font, its name and its point size are stored, applied to the
                    ' selected text, and the label is flagged as modified.
                    Me._labelFont = FontDialog1.Font
                    Me._fontName = _labelFont.Name
                    Me._fontPoints = _labelFont.SizeInPoints
                    LabelContentsRTB.SelectionFont = FontDialog1.Font
                    MarkLabelModified(sender, e)
                End If
            Catch ex As ArgumentException
                MsgBox("Nonproportional font", vbInformation, "Nonproportional font selected")
            End Try
        Else
            ' Dot-matrix path: the chosen printer font name comes from FastFontSelector. The
            ' dialog is disposed right after its result and selection are read.
            Dim listform As New FastFontSelector

            dlgresult = listform.ShowDialog()
            fontName = listform.fontSelected
            listform.Dispose()
            ' Requires OK and a non-empty ReportGridHelper.ScreenFontName, since that text becomes the
            ' font family name.
            If dlgresult = Windows.Forms.DialogResult.OK And ReportGridHelper.ScreenFontName <> String.Empty Then
                If dlgresult = System.Windows.Forms.DialogResult.OK Then
                    Dim userfile As New clsUserOptionsFile

                    userfile.ReadOptionsFile()
                    ' The chosen name is matched against the three printer fonts in the options.
                    ' The first match gives the screen point size and the replacement name; for
                    ' example, PrinterFont2 gives ScreenPoints2 and FontReplacement2. Any name
                    ' that matches neither of the first two takes slot 3.
                    If fontName = userfile.PrinterFont1 Then
                        fcount = userfile.ScreenPoints1
                        fdefault = userfile.FontReplacement1
                    ElseIf fontName = userfile.PrinterFont2 Then
                        fcount = userfile.ScreenPoints2
                        fdefault = userfile.FontReplacement2
                    Else
                        fcount = userfile.ScreenPoints3
                        fdefault = userfile.FontReplacement3
                    End If
                    ' The family comes from ReportGridHelper.ScreenFontName, not from the selected
                    ' printer font name. Only the size comes from the matched slot.
                    Me._labelFont = New Font(ReportGridHelper.ScreenFontName, fcount, FontStyle.Regular)
                    userfile = Nothing
                End If
                ' With no RTF content yet, the whole control font is set; otherwise only the
                ' selection changes. The replacement name and new font then go to
                ' UpdateStandardFontTable.
                If LabelContentsRTB.Rtf = String.Empty Then
                    LabelContentsRTB.Font = Me._labelFont
                Else
                    LabelContentsRTB.SelectionFont = Me._labelFont
                End If
                UpdateStandardFontTable(fdefault, Me._labelFont)
            End If
        End If
    End Sub
#End Region
#Region "Merge file editor"
    Private Sub OnMergeFileEditorClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeFileMI.Click
        ' Using disposes the modal editor once it closes.
        Using mergeform As New frmMergeFileEditor
            mergeform.ShowDialog()
        End Using
    End Sub
#End Region
#Region "Form editor"
    ''' <summary>
    ''' The editor gets the default and current forms. currentFormChanged is read before the Using
    ''' block disposes the editor. A change re-runs PageSetup for the current label.
    ''' </summary>
    Private Sub OnFormEditorClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormEditorMI.Click
        Dim frmedtr As New frmFormEditor

        frmedtr.DfltForm = Me._defaultForm
        frmedtr.CurrForm = Me._currentForm
        Using frm As frmFormEditor = frmedtr
            frm.ShowDialog()
            If frmedtr.currentFormChanged Then
                PageSetup(Me._currentLabel)
            End If
        End Using
    End Sub
#End Region
#Region "Set bold, underline, and italic"
    ''' <summary>
    ''' Decodes a sum of 1 (bold), 2 (underline) and 4 (italic) into FontStyle flags. For example, 5
    ''' gives Bold Or Italic, and any value outside 1 to 7 gives Regular.
    ''' </summary>
    Private Shared Function ToFontStyle(ByVal fontint As Short) As FontStyle
        Select Case fontint
            Case 1
                Return FontStyle.Bold
            Case 2
                Return FontStyle.Underline
            Case 3
                Return FontStyle.Bold Or FontStyle.Underline
            Case 4
                Return FontStyle.Italic
            Case 5
                Return FontStyle.Bold Or FontStyle.Italic
            Case 6
                Return FontStyle.Italic Or FontStyle.Underline
            Case 7
                Return FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline
            Case Else
                Return FontStyle.Regular
        End Select
    End Function

    ''' <summary>
    ''' The button's Tag names the style being toggled. For each style, the current state is kept
    ''' unless that style's button was clicked, in which case it is inverted. A style counts only if
    ''' the font family supports it. For example, bold italic with Italic clicked gives newstyle 1,
    ''' which is Bold only.
    ''' </summary>
    Private Sub OnFontStyleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontBoldTSB.Click, FontItalTSB.Click, FontULTSB.Click
        Dim f1 As Font = LabelContentsRTB.SelectionFont
        Dim newstyle As Int16
        Dim btn As String = CType(sender, ToolStripButton).Tag
        Try
            With LabelContentsRTB.SelectionFont
                If ((.Bold And btn <> "Bold") Or (Not .Bold And btn = "Bold")) _
                       And f1.FontFamily.IsStyleAvailable(FontStyle.Bold) Then
                    newstyle = 1
                End If
                If ((.Underline And btn <> "Underline") Or (Not .Underline And btn = "Underline")) _
                       And f1.FontFamily.IsStyleAvailable(FontStyle.Underline) Then
                    newstyle = newstyle + 2
                End If
                If ((.Italic And btn <> "Italic") Or (Not .Italic And btn = "Italic")) _
                       And f1.FontFamily.IsStyleAvailable(FontStyle.Italic) Then
                    newstyle = newstyle + 4
                End If
            End With
            LabelContentsRTB.SelectionFont = New Font(f1.FontFamily, f1.Size, ToFontStyle(newstyle))
        Catch ex As NullReferenceException
            With LabelContentsRTB.Font
                f1 = LabelContentsRTB.Font
                If ((.Bold And btn <> "Bold") Or (Not .Bold And btn = "Bold")) _
                       And f1.FontFamily.IsStyleAvailable(FontStyle.Bold) Then
                    newstyle = 1
                End If
                If ((.Underline And btn <> "Underline") Or (Not .Underline And btn = "Underline")) _
                       And f1.FontFamily.IsStyleAvailable(FontStyle.Underline) Then
                    newstyle = newstyle + 2
                End If
                If ((.Italic And btn <> "Italic") Or (Not .Italic And btn = "Italic")) _
                      And f1.FontFamily.IsStyleAvailable(FontStyle.Italic) Then
                    newstyle = newstyle + 4
                End If
            End With
            LabelContentsRTB.Font = New Font(f1.FontFamily, f1.Size, ToFontStyle(newstyle))
        End Try
        MarkLabelModified(sender, e)

    End Sub
#End Region
End Class
