' Runs the label editor's startup and its new, open, save-as and delete label commands. On load it
' builds the data, options and help paths, shows first-run setup dialogs when there is no options
' file, copies the user options into the form's fields, and sizes the label area from the default
' form before loading the default label. The label handlers pass the current form, label, rich
' text and dot-matrix font settings to modal dialogs. They then read the chosen values back into
' the shared fields _currentForm, _currentLabel and _fileModified and into the status bar. After
' each dialog closes, the save, print and delete buttons are enabled again from those fields.
Imports System.Drawing.Text
Imports System.IO
Imports System.Text
Imports App.Reporting

Partial Public Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the Main Form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnMainFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        'Get the Path to My Documents
        ReportGridHelper.HelpFilePath = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)).FullName
        ' DataRootPath must be set before the next line, because the options file path is built
        ' from it.
        ReportGridHelper.DataRootPath = GetDataRootPath()

        ' Whether a file exists at this path decides below whether the first-run setup dialogs are
        ' shown.
        ReportGridHelper.OptionsFilePath = My.Computer.FileSystem.CombinePath(CStr(ReportGridHelper.DataRootPath), "Options.xml")

        ' HelpFilePath held the My Documents path until now. From here on it is the help file path
        ' given to HelpProvider1.
        ReportGridHelper.HelpFilePath = My.Computer.FileSystem.CombinePath(ReportGridHelper.HelpFilePath, "Careform Adv.chm")

        Text = "Careform Advanced v1.63"
        ' On first run the initial-path dialog and then the options screen are shown modally;
        ' cancelling the initial-path dialog ends the program at once through End.
        If Not File.Exists(ReportGridHelper.OptionsFilePath) Then
            Using fIP As New frmInitialPath
                ' The splash screen belongs to its own thread, so it is disposed through Invoke on
                ' that thread before the modal dialog opens.
                If (My.Application.SplashScreen IsNot Nothing) Then My.Application.SplashScreen.Invoke(New DisposeAction(AddressOf My.Application.SplashScreen.Dispose))
                ' Centres the dialog horizontally only; for example, a 1920-pixel working area and
                ' a 400-pixel dialog give Left = (1920 - 400) / 2 = 760.
                fIP.Left = (My.Computer.Screen.WorkingArea.Width - fIP.Width) / 2
                fIP.TopLevel = True
                If fIP.ShowDialog = Windows.Forms.DialogResult.Cancel Then End
                ' Runs between the two dialogs, so the forms folder and default forms exist before
                ' the options screen opens.
                EnsureDefaultForms()
                Using fOS As New frmOptionsScreen
                    fOS.ShowDialog()
                End Using
            End Using
        End If
        ' Rulers are on after startup; opening a label turns them off again.
        _showRulers = True
        HelpProvider1.HelpNamespace = ReportGridHelper.HelpFilePath
        ' LoadUserOptions always returns DialogResult.OK, so startup ends here only if that
        ' return value changes.
        Select Case LoadUserOptions()
            ' Only OK continues startup; any other result ends the program.
            Case Windows.Forms.DialogResult.OK

            Case Else
                End
        End Select

        ' Without FORM_TEMPLATE_FILE, OK recreates the folder and default forms and continues, while
        ' Cancel ends the program.
        If Not File.Exists(My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, (FORM_TEMPLATE_FILE))) Then
            ' Same splash disposal as on the first-run path, so the modal message box is not left
            ' behind the splash.
            If (My.Application.SplashScreen IsNot Nothing) Then My.Application.SplashScreen.Invoke(New DisposeAction(AddressOf My.Application.SplashScreen.Dispose))
            Dim sb As StringBuilder = New StringBuilder
            sb.Append("Could not find " & FORM_TEMPLATE_FILE & "in the Directory ")
            sb.Append(ReportGridHelper.LabelsFormsPath)
            sb.Append(vbCrLf & vbCrLf)
            sb.Append("Copy " & FORM_TEMPLATE_FILE & " into the Directory and Re-Start CareForm. Otherwise, this program will terminate")
            ' Any answer but OK, including closing the box, ends the program.
            Select Case MsgBox(sb.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "CaerForm Cannot Find Data File")
                Case MsgBoxResult.Ok
                    EnsureDefaultForms()
                Case Else
                    End
            End Select
        End If
        ' Must follow LoadUserOptions, because it reads the _defaultForm and _defaultLabel values
        ' that call sets.
        UpdateFormStatus()

        ' The cNoForm placeholder counts as no label, so nothing is loaded for it.
        If _defaultLabel <> "" And _defaultLabel <> cNoForm Then LoadLabelFromDB(_defaultLabel)

        'Post create set up
        If LabelContentsRTB.Visible Then
            ' Puts the editor at the top of its container and gives it focus, so typing goes
            ' straight into the label.
            LabelContentsRTB.Top = 0
            LabelContentsRTB.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Used by both recovery paths in OnMainFormLoad; CreateDirectory raises no error when the
    ''' folder already exists.
    ''' </summary>
    Private Sub EnsureDefaultForms()
        System.IO.Directory.CreateDirectory(ReportGridHelper.LabelsFormsPath)
        Dim lCareFormLabels As clsCareForm = New clsCareForm
        lCareFormLabels.CreateDefaultForms()
    End Sub

    ''' <summary>
    ''' Shows either the intro text or the sized label area, then clears the modified flag.
    ''' </summary>
    Private Sub UpdateFormStatus()
        _currentForm = _defaultForm
        ' The intro is shown only when both the default form and the default label are empty; a
        ' default label with no default form still takes the Else branch.
        If _defaultForm = String.Empty And _defaultLabel = String.Empty Then
            LabelFormPanel.Visible = False
            LabelContentsRTB.Rtf = LocalizedResources.IntroRtf
            ToolStripStatusLabel2.Text = cNoForm
        Else
            _currentForm = _defaultForm
            ' ApplyLabelFont reads _defaultForm, so _currentForm and _defaultForm are already set
            ' when it runs.
            ApplyLabelFont()
            ToolStripStatusLabel2.Text = _defaultForm
            LabelFormPanel.Visible = True
        End If

        'set change flags
        _fileModified = False

        Me.Opacity = 100

    End Sub

    ''' <summary>
    ''' Loads things from the options file
    ''' </summary>
    ''' <remarks></remarks>
    Private Function LoadUserOptions() As DialogResult
        ' The options are read once here; the values feed the default form and label, the editor
        ' settings through ApplyUserOptions, and the three Recent menu entries.
        Dim lUserOptions As clsUserOptionsFile = New clsUserOptionsFile

        Dim lOptionsPath As String
        ' The label file path is used only when the options file was read; otherwise it stays
        ' empty.
        If lUserOptions.ReadOptionsFile Then
            lOptionsPath = My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, FORM_TEMPLATE_FILE)
        Else
            lOptionsPath = String.Empty
        End If

        ' When the options file cannot be read the path is empty and File.Exists returns False for
        ' it. The inner check then still creates the default forms if FORM_TEMPLATE_FILE is missing.
        If Not File.Exists(lOptionsPath) Then
            If Not File.Exists(My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, FORM_TEMPLATE_FILE)) Then
                Dim lCareFormForms As clsCareForm = New clsCareForm
                lCareFormForms.CreateDefaultForms()
            End If
        End If

        ' These two fields drive UpdateFormStatus and the default-label load in OnMainFormLoad.
        _defaultLabel = lUserOptions.DefaultLabel
        _defaultForm = lUserOptions.DefaultForm

        'load variables in local memory per user prefs.

        ApplyUserOptions(lUserOptions)

        ' Finds the Recent submenu under File by its item, then finds each of its three label
        ' entries by index in that submenu.
        Dim lSMDD As System.Windows.Forms.ToolStripMenuItem = FileToolStripMenuItem
        Dim lIndex As Integer = lSMDD.DropDownItems.IndexOf(Recent)
        Dim lDD As System.Windows.Forms.ToolStripMenuItem = lSMDD.DropDownItems.Item(lIndex)
        lIndex = lDD.DropDownItems.IndexOf(Label1)
        ' Only Nothing selects the cNoLabel text; an empty string would give a blank menu entry.
        If lUserOptions.RecentLabel1 Is Nothing Then
            lDD.DropDownItems.Item(lIndex).Text = cNoLabel
        Else
            lDD.DropDownItems.Item(lIndex).Text = lUserOptions.RecentLabel1
        End If
        lIndex = lDD.DropDownItems.IndexOf(Label2)
        If lUserOptions.RecentLabel2 Is Nothing Then
            lDD.DropDownItems.Item(lIndex).Text = cNoLabel
        Else
            lDD.DropDownItems.Item(lIndex).Text = lUserOptions.RecentLabel2
        End If
        lIndex = lDD.DropDownItems.IndexOf(Label3)
        If lUserOptions.RecentLabel3 Is Nothing Then
            lDD.DropDownItems.Item(lIndex).Text = cNoLabel
        Else
            lDD.DropDownItems.Item(lIndex).Text = lUserOptions.RecentLabel3
        End If

        lUserOptions = Nothing
        Return Windows.Forms.DialogResult.OK

    End Function

    ''' <summary>
    ''' For example, if UserAppDataPath is 50 characters long and its last backslash is at index 40,
    ''' then Min(40 + 24, 50) = 50 keeps the whole path. The suffix is then appended with no
    ''' separator of its own.
    ''' </summary>
    Private Shared Function GetDataRootPath() As String

        ' Keeps the text up to 24 characters past the last backslash of UserAppDataPath (all of
        ' it when fewer follow), then appends CareForm.
        Return Windows.Forms.Application.UserAppDataPath.Substring(0, Math.Min(Windows.Forms.Application.UserAppDataPath.LastIndexOf("\") + 24, Windows.Forms.Application.UserAppDataPath.Length)) & "CareForm"

    End Function

    ''' <summary>
    ''' Copies the option values into the form's fields, which ApplyLabelFont and the label commands
    ''' read later.
    ''' </summary>
    Private Sub ApplyUserOptions(userOptions As clsUserOptionsFile)
        'load variables in local memory per user prefs.

        _fontName = userOptions.FontName
        ' ApplyLabelFont applies each font style only when its value equals 1.
        _fontPoints = userOptions.FontPoints()
        _fontBold = userOptions.FontBold()
        _fontItalic = userOptions.FontItalic
        _fontUnderline = userOptions.FontUnderline
        ' ApplyLabelFont maps _alignmentIndex as follows: 1 is centre, 2 is right, and any other
        ' value is left.
        _alignmentIndex = userOptions.Just
        _units = userOptions.Units
        ' PrintUnits is also set on the shared helper, so printing uses the same units as the
        ' editor.
        ReportGridHelper.PrintUnits = _units
        _defaultForm = userOptions.DefaultForm
        _careSmallSize = userOptions.CareSmall
        ' CareMed is set through a member rather than a field, unlike the small and large sizes.
        CareMed = userOptions.CareMed
        _careLgSize = userOptions.CareLg
        _varAction = userOptions.VarAction
        _printerName = userOptions.PrinterName
        _calibrationValue = userOptions.CalVal

    End Sub

    ''' <summary>
    ''' Reads the default form, computes its print areas and sizes the panel, picture box and editor
    ''' from them. It then sets the editor font and alignment from the option fields.
    ''' </summary>
    Private Sub ApplyLabelFont()

        ' r(0) gives the panel size and r(1) gives the writing area for the picture box and
        ' editor; ComputePrintAreas replaces this array.
        Dim r(1) As Rectangle
        Dim cF As clsCareForm = New clsCareForm
        Dim lFontPtSz As Single
        Dim lFontName As String
        Dim lFontStyle As Short

        ' The installed-font collection is disposed at the end of the Using block, after the font
        ' has been chosen.
        Using lFontList As InstalledFontCollection = New InstalledFontCollection
            Dim fontFamilies() As FontFamily = lFontList.Families

            ' Visual Basic treats Nothing as an empty string in this comparison, so an empty
            ' LabelsFormsPath also skips the sizing.
            If ReportGridHelper.LabelsFormsPath <> Nothing And ReportGridHelper.LabelsFormsPath <> cNoForm Then
                ' When the form cannot be read, sizing is skipped but the font and alignment are
                ' still applied.
                If cF.ReadForm(_defaultForm) Then
                    ' ComputePrintAreas measures against this window's Graphics, which is disposed
                    ' as soon as the areas are known.
                    Using g As Graphics = Me.CreateGraphics()
                        r = ReportGridHelper.ComputePrintAreas(g, cF, _calibrationValue)
                    End Using
                    ' A NullReferenceException during sizing is caught with no action, which
                    ' leaves the controls at their previous sizes.
                    Try
                        With r(0)
                            LabelFormPanel.Width = .Width()
                            LabelFormPanel.Height = .Height()
                            WriteLabelPB.Left = LabelFormPanel.Left
                            WriteLabelPB.Top = LabelFormPanel.Top + LabelFormPanel.Height - WriteLabelPB.Height
                        End With

                        With r(1)
                            WriteLabelPB.Width = .Width()
                            WriteLabelPB.Height = .Height()
                            ' The picture box and the editor get the same bounds, so the text sits
                            ' over the background image.
                            WriteLabelPB.SetBounds(.X, .Y, .Width, .Height)
                            LabelContentsRTB.Width = .Width
                            LabelContentsRTB.Height = .Height
                            LabelContentsRTB.SetBounds(.X, .Y, .Width, .Height)
                        End With
                    Catch n As NullReferenceException
                    End Try
                End If

                lFontPtSz = _fontPoints
                lFontName = _fontName
                ' Lime marks a form that is not dot-matrix, as in NewLabel and OnOpenLabelClick,
                ' where RoyalBlue marks dot-matrix.
                LabelFormPanel.BackColor = Color.Lime

                For Each lFontFamily As FontFamily In fontFamilies
                    If lFontFamily.Name = lFontName Then
                        ' lFontStyle starts at 0 (Regular); bold sets it, and underline and italic
                        ' add their flag values. For example, bold and italic both set to 1 and
                        ' available give 1 + 2 = 3, which is Bold Or Italic.
                        If _fontBold = 1 And lFontFamily.IsStyleAvailable(FontStyle.Bold) Then
                            lFontStyle = FontStyle.Bold
                        End If
                        If _fontUnderline = 1 And lFontFamily.IsStyleAvailable(FontStyle.Underline) Then
                            lFontStyle += FontStyle.Underline
                        End If
                        If _fontItalic = 1 And lFontFamily.IsStyleAvailable(FontStyle.Italic) Then
                            lFontStyle += FontStyle.Italic
                        End If
                        ' The font is built only when the option's family is installed; otherwise
                        ' the editor keeps its current font.
                        LabelContentsRTB.Font = New Font(lFontFamily, lFontPtSz, CType(lFontStyle, FontStyle))
                        ' Mono lists a family once per font file; a second match would add the
                        ' styles again.
                        Exit For
                    End If
                Next

                ' SelectionAlignment applies to the current selection or caret paragraph.
                Select Case _alignmentIndex
                    Case 1
                        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Center
                    Case 2
                        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Right
                    Case Else
                        LabelContentsRTB.SelectionAlignment = HorizontalAlignment.Left
                End Select

            End If
        End Using

    End Sub

    Private Sub OnSaveLabelClick(sender As Object, e As EventArgs) Handles SaveTSB.Click, SaveMI.Click
        SaveLabelAs()
    End Sub

    ''' <summary>
    ''' Passes everything needed to store the label to the selector in save mode. The selector
    ''' reports ChangesSaved and can return a different form and label name.
    ''' </summary>
    Private Sub SaveLabelAs()
        Dim lSelector As frmLabelSelector = New frmLabelSelector With {
            .SaveLabel = True,
            .CurrentForm = _currentForm,
            .CurrentLabel = _currentLabel,
            .RtfText = LabelContentsRTB.Rtf,
            .DotMatrix = _dotMatrix,
            .FTable1 = _fontTable1,
            .FTable2 = _fontTable2,
            .FTable3 = _fontTable3,
            .FCode1 = _fontCode1,
            .FCode2 = _fontCode2,
            .FCode3 = _fontCode3,
            .Background = _background,
            .BackgroundImageLayout = WriteLabelPB.BackgroundImageLayout,
            .FFLineSpacing = _lineSpacing,
            .CalVal = _calibrationValue}
        Dim lSaved As Boolean = lSelector.ShowDialog()
        ' The modified flag is only cleared here, never set; it becomes False when the selector
        ' saved the changes.
        If _fileModified Then
            _fileModified = Not lSelector.ChangesSaved
        End If
        If lSelector.ChangesSaved Then
            _currentForm = lSelector.CurrentForm
            _currentLabel = lSelector.CurrentLabel
        End If
        lSelector.Dispose()
        ' Save stays enabled while unsaved changes remain. Print is enabled only when nothing is
        ' unsaved and a real form is current.
        SaveTSB.Enabled = _fileModified
        SaveMI.Enabled = _fileModified
        If Not _fileModified Then
            PrintTSB.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm
            PrintMI.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm
        Else
            PrintTSB.Enabled = False
            PrintMI.Enabled = False
        End If
        ' Only a real label name is added to the Recent list; empty and placeholder names are
        ' skipped.
        If _currentLabel <> String.Empty And _currentLabel <> cNoForm Then
            AddRecentFile(_currentLabel)
        End If
        ' Repaints the editor so that any change of form or label shows at once.
        LabelContentsRTB.Invalidate()
    End Sub

    Private Sub OnNewLabelClick(sender As Object, e As EventArgs) Handles NewTSB.Click, NewMI.Click
        NewLabel()
    End Sub

    ''' <summary>
    ''' Shows the new-label dialog. On OK its form, label, text, dot-matrix mode, background and line
    ''' spacing go into the editor, the dot-matrix font tables start empty, and True is returned; the
    ''' dialog itself sizes the panel and sets the background image.
    ''' </summary>
    Private Function NewLabel() As Boolean
        Dim fNL As DialogNewLabel = New DialogNewLabel
        With fNL
            .CalVal = _calibrationValue
            .CurrentLabel = _currentLabel
            .RtfText = LabelContentsRTB.Rtf
        End With
        ' On cancel nothing changes and the function returns False, its default value.
        If fNL.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ToolStripStatusLabel2.Text = fNL.CurrentForm
            ToolStripStatusLabel4.Text = fNL.CurrentLabel
            _currentForm = fNL.CurrentForm
            _currentLabel = fNL.CurrentLabel
            _dotMatrix = fNL.DotMatrix
            ' A new label starts with no dot-matrix font tables or codes, so values from a
            ' previously opened label do not carry over.
            _fontTable1 = String.Empty
            _fontTable2 = String.Empty
            _fontTable3 = String.Empty
            _fontCode1 = String.Empty
            _fontCode2 = String.Empty
            _fontCode3 = String.Empty
            ' A _dotMatrix of 0 gives the Lime panel; any other value gives RoyalBlue.
            LabelFormPanel.BackColor = If(_dotMatrix = 0, Color.Lime, Color.RoyalBlue)
            _background = fNL.Background
            If _background = String.Empty Then WriteLabelPB.BackgroundImage = Nothing
            _lineSpacing = fNL.LineSpacing
            LabelContentsRTB.Rtf = fNL.RtfText
            LabelFormPanel.Visible = True
            NewLabel = True
        End If
        fNL.Dispose()
    End Function

    ''' <summary>
    ''' Deletes the current label from the label database after asking, as the label selector does,
    ''' and clears the editor.
    ''' </summary>
    Private Sub OnDeleteLabelClick(sender As Object, e As EventArgs) Handles DeleteTSB.Click, DeleteMenuItem.Click
        ' Any answer but Yes leaves the label and the editor unchanged.
        If MsgBox(LabelReally, MsgBoxStyle.YesNo + MsgBoxStyle.Question, BlankString) <> MsgBoxResult.Yes Then Exit Sub
        Dim lLabel As clsCareLabel = New clsCareLabel
        lLabel.DeleteLabel(_currentLabel)
        ' The current form is kept; only the label is reset to the placeholder. Save and print are
        ' disabled because nothing is left to save or print.
        _currentLabel = cNoForm
        ToolStripStatusLabel4.Text = cNoForm
        LabelContentsRTB.Clear()
        _fileModified = False
        SaveTSB.Enabled = False
        SaveMI.Enabled = False
        PrintTSB.Enabled = False
        PrintMI.Enabled = False
    End Sub

    ''' <summary>
    ''' Calls up the Label Selector Screen and possibly eventually accepts and processes returned form and label
    ''' </summary>
    ''' <param name="sender">Ritualistically passed</param>
    ''' <param name="e">Ritualistically passed</param>
    ''' <remarks></remarks>
    Private Sub OnOpenLabelClick(sender As Object, e As EventArgs) Handles OpenTSB.Click, OpenMI.Click

        ' When lAbort is True the selector dialog is shown; it becomes False only when the label
        ' file is missing.
        Dim lAbort As Boolean = True
        Dim lChosen As Boolean
        ' The prior panel visibility, label and form are kept so that a cancel can restore them.
        Dim lLabelShown As Boolean = LabelFormPanel.Visible
        Dim lFileName As String = _currentLabel
        Dim lFilePath As String = _currentForm
        Dim lSystemPath As String = My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, LabelFileName)
        Dim lFileExists As Boolean

        _showRulers = False

        ' Offers to save only when a form is laid out and has unsaved edits. A False result from
        ' CautionSaveIsRecommended resets the current form and label to the placeholder.
        If LabelFormPanel.Width > 0 And _currentForm <> String.Empty And _currentForm <> cNoForm And _fileModified Then
            lFileExists = CautionSaveIsRecommended()
        Else
            lFileExists = True
        End If

        Me.Cursor = Cursors.WaitCursor
        If Not lFileExists Then
            _currentLabel = cNoForm
            _currentForm = cNoForm
        End If

        'start
        lFileExists = My.Computer.FileSystem.FileExists(lSystemPath)
        Me.Cursor = Cursors.Default

        ' Without the LabelFileName file the new-label dialog runs instead, and lAbort becomes False so
        ' the selector is skipped.
        If Not lFileExists Then
            ' lChosen takes NewLabel's result, so a cancelled new-label dialog counts as a cancel
            ' below.
            lChosen = NewLabel()
            lAbort = False
        End If

        ' The selector is created in every case and disposed after the branch, even when it is
        ' never shown.
        Dim p As New frmLabelSelector
        If lAbort Then
            p.SaveLabel = False
            p.CalVal = _calibrationValue
            ' A width above 0 means a form has been laid out. Its details are passed to the
            ' selector, and the panel is hidden while the selector is open.
            If LabelFormPanel.Width > 0 Then
                p.CurrentLabel = _currentLabel
                p.CurrentForm = _currentForm
                p.Background = _background
                p.BackgroundImageLayout = WriteLabelPB.BackgroundImageLayout
                Me.LabelFormPanel.Visible = False
            End If

            lFileExists = p.ShowDialog()

            ' The selector signals a chosen form and label by setting its Tag to FORM_UPDATE_TAG;
            ' any other Tag is treated like a cancel.
            If p.Tag = FORM_UPDATE_TAG Then
                lChosen = True
                _dotMatrix = p.DotMatrix()
                _fontTable1 = p.FTable1
                _fontTable2 = p.FTable2
                _fontTable3 = p.FTable3
                _fontCode1 = p.FCode1
                _fontCode2 = p.FCode2
                _fontCode3 = p.FCode3
                If _dotMatrix = 0 Then
                    LabelFormPanel.BackColor = Color.Lime
                Else
                    LabelFormPanel.BackColor = Color.RoyalBlue
                End If
                ToolStripStatusLabel2.Text = p.CurrentForm
                ToolStripStatusLabel4.Text = p.CurrentLabel

                ' Image.FromFile throws for an empty or missing path. The Catch then clears the
                ' image and the stored background and sets the print background code to none.
                Try
                    Select Case ReportGridHelper.BackgroundLayoutCode
                        Case BACKDRP_STRETCH_TO_FIT
                            WriteLabelPB.BackgroundImageLayout = ImageLayout.Tile
                        Case Else
                            WriteLabelPB.BackgroundImageLayout = ImageLayout.Stretch
                    End Select
                    WriteLabelPB.BackgroundImage = Image.FromFile(p.Background)
                    _background = p.Background
                    ' The print background code is set only after the image has loaded.
                    ReportGridHelper.PrintBackgroundCode = BACKDRP_STRETCH_TO_FIT
                Catch ex As Exception
                    WriteLabelPB.BackgroundImage = Nothing
                    _background = String.Empty
                    ReportGridHelper.PrintBackgroundCode = BACKDRP_NONE
                End Try
            End If

        End If

        p.Dispose()
        ' The status bar labels carry the chosen form and label out of both dialogs, so the
        ' current path and name are read back from them here. A cancel leaves the current label
        ' and its shown area as they were.
        If lChosen Then
            _currentForm = ToolStripStatusLabel2.Text()
            _currentLabel = ToolStripStatusLabel4.Text
        Else
            _currentForm = lFilePath
            _currentLabel = lFileName
            LabelFormPanel.Visible = lLabelShown
        End If

        ' Print and graphics are enabled only for a real form, whether it was newly chosen or
        ' restored after a cancel.
        PrintTSB.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm
        PrintMI.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm
        GraphicsTSB.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm

        ' Whatever was chosen, the label is treated as unmodified once it has been loaded.
        _fileModified = False

        ' Runs after a cancel as well, using the restored label name.
        LoadLabelFromDB(_currentLabel)

        ' _labelRtf keeps the label's rich text as loaded.
        _labelRtf = LabelContentsRTB.Rtf()
        Dim lPoint As Point = LabelContentsRTB.GetPositionFromCharIndex(LabelContentsRTB.Text.Length)

        ' Delete is enabled only for a real label; otherwise the delete controls keep their
        ' previous state.
        If _currentLabel <> String.Empty And _currentLabel <> cNoForm Then
            AddRecentFile(_currentLabel)
            DeleteTSB.Enabled = True
            DeleteMenuItem.Enabled = True
        End If

    End Sub

End Class
