Imports System.IO
Imports System.Drawing.Printing
Imports StansSoftwareServices.PrinterEnumerator
Imports App.Reporting

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only digits and "." are kept, so "12.5cm" becomes "12.5" and FitFontSize measures 25
    ''' characters. An empty string returns 0 without measuring. Text with no digits, or with two
    ''' dots, makes CSng throw InvalidCastException.
    ''' </summary>
    Private Function ExtractNumber(ByVal OldString As String) As Object
        'This function removes all of the non-numeric characters from a string
        'and converts the rest into a single number. It returns the font size
        'that fits that width

        Dim NumberFloat As Single
        If OldString <> String.Empty Then
            Dim NewString As New Text.StringBuilder
            For IntCounter As Integer = 0 To OldString.Length - 1
                If IsNumeric(OldString.Substring(IntCounter, 1)) Then
                    NewString.Append(OldString.Substring(IntCounter, 1))

                End If

                If OldString.Substring(IntCounter, 1) = "." Then
                    NewString.Append(OldString.Substring(IntCounter, 1))
                End If
            Next
            NumberFloat = FitFontSize(CSng(NewString.ToString))
            NewString = Nothing
        End If
        Return NumberFloat
    End Function
    ''' <summary>
    ''' Returns the largest point size, in steps of 0.025 below 40, at which charsPerInch * 2
    ''' characters of the sample fit the pixel target. charsPerInch must be between 0 and 25 so the
    ''' Substring stays inside the 50-character sample.
    ''' </summary>
    Private Function FitFontSize(ByVal charsPerInch As Single) As Single

        ' I didn't know how else to solve this problem. In Microsoft Access all I have
        ' to do is get the # of Inches. This might have all been solved with measure
        ' string, but in MS SQL server I have no way to measure the length of strings
        ' in Twips. I can only break it up manually. I have to create different code
        ' for Access, so someone using MS Access can make their font size larger, and
        ' I would rather have the measurement system solve the problem rather than
        ' having the convert all their # if the font size changes. If the font size
        ' changes in MS SQL Server then the gaps in between all of the text just get 
        ' larger or smaller to fill with space, but that is the most apparent big 
        ' difference. In Access, the font sizes could over run in the # of character
        ' length for a field.

        Dim MeasureText As String = "00000000002222222222333333333344444444445555555555"
        Dim textSize As SizeF
        Dim NewFont As Font
        Dim TestFont As Font
        Dim FontVal As Single = 40
        Dim measureGraphics As Drawing.Graphics = Graphics.FromHwnd(Me.CalcSizeLabel.Handle)
        Dim tooWide As Boolean = True
        Dim TextLength As Integer
        Dim Measure1 As PointF
        Measure1.X = 0
        Measure1.Y = 0
        ' Two sample characters per unit of width, e.g. a charsPerInch of 10 measures the first 20
        ' characters.
        TextLength = CInt(charsPerInch * 2)
        ' Anti-aliasing and pixel units make MeasureString report pixels, the same unit as the
        ' DPI-based target below.
        measureGraphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        measureGraphics.PageUnit = GraphicsUnit.Pixel
        TestFont = CalcSizeLabel.Font
        ' Store the string to measure outside of while-loop. This should 
        ' greatly decrease the time it takes to complete this routine, reducing the 
        ' number of time a string is created.
        Dim StrMeasure As String = MeasureText.Substring(0, TextLength)
        While tooWide
            ' The size is lowered before the first measurement, so the largest size returned is
            ' 39.975.
            FontVal = CSng(FontVal - 0.025)
            NewFont = New Font(ReportGridHelper.ScreenFontName, FontVal, FontStyle.Regular, GraphicsUnit.Point)
            ' The test font is set on the label only for this pass; TestFont holds the original so
            ' it can be put back after measuring.
            CalcSizeLabel.Font = NewFont

            'Use Generic Typographic instead of the MEasureStringValue
            textSize = measureGraphics.MeasureString(StrMeasure, NewFont, Measure1, StringFormat.GenericTypographic)
            CalcSizeLabel.Font = TestFont
            NewFont.Dispose()
            ' The target is (DpiX - 14) * 2 pixels, e.g. 164 pixels at 96 DPI. The loop ends only
            ' once the text is narrower than this.
            If textSize.Width < ((measureGraphics.DpiX - 14) * 2) Then tooWide = False
        End While
        measureGraphics.Dispose()
        Return FontVal
    End Function

    ' The options as read; Save starts from them.
    Private UserFile As New clsUserOptionsFile
    Private Sub LoadOptions()
        Try
            If File.Exists(ReportGridHelper.OptionsFilePath) Then
                UserFile.ReadOptionsFile()
                TextBoxLabelsForms.Text = ReportGridHelper.LabelsFormsPath
                TextBoxGraphicFiles.Text = ReportGridHelper.GraphicFilesPath
                _fontName = UserFile.FontName
                LabelFont.Text = _fontName
                _fontPoints = UserFile.FontPoints
                ' Minimum and Maximum are set before Value, so the stored size is checked against
                ' 4..78.
                NumericUpDownPoints.Minimum = 4
                NumericUpDownPoints.Maximum = 78

                ' A stored size below 4 falls back to 8 instead of the minimum.
                If _fontPoints < 4 Then
                    _fontPoints = 8
                End If
                NumericUpDownPoints.Value = CDec(_fontPoints)

                _boldFlag = UserFile.FontBold
                ' Bold, italic and underline are stored as 1 for on; any other value leaves the
                ' box unchecked.
                If _boldFlag = 1 Then
                    CheckBoxBold.Checked = True
                Else
                    CheckBoxBold.Checked = False
                End If

                _italicFlag = UserFile.FontItalic
                If _italicFlag = 1 Then
                    CheckBoxItalic.Checked = True
                Else
                    CheckBoxItalic.Checked = False
                End If

                _underlineFlag = UserFile.FontUnderline
                If _underlineFlag = 1 Then
                    CheckBoxUnderline.Checked = True
                Else
                    CheckBoxUnderline.Checked = False
                End If

                _units = UserFile.Units
                ' Codes other than 0, 1 and 2 leave the radio buttons as they are.
                Select Case _units
                    Case enumUnits.Inches
                        RadioButtonInch.Checked = True
                    Case enumUnits.Centimeters
                        RadioButtonCM.Checked = True
                    Case enumUnits.Millimeters
                        RadioButtonMM.Checked = True
                End Select

                _justification = UserFile.Just
                Select Case _justification
                    Case enumTextAlign.Left
                        RadioJustL.Checked = True
                    Case enumTextAlign.Center
                        RadioJustC.Checked = True
                    Case enumTextAlign.Right
                        RadioJustR.Checked = True
                End Select

                _defaultForm = UserFile.DefaultForm
                _defaultLabel = UserFile.DefaultLabel


                If UserFile.FormOrLabel = 0 Then
                    RadioButtonForm.Checked = True
                Else
                    RadioButtonLabel.Checked = True

                End If

                _careSmall = UserFile.CareSmall
                MaskedTextCareSmall.Text = Format(_careSmall, MaskedTextCareSmall.Mask)

                _careMed = UserFile.CareMed
                MaskedTextCareMed.Text = Format(_careMed, MaskedTextCareMed.Mask)

                _careLg = UserFile.CareLg
                MaskedTextCareLg.Text = Format(_careLg, MaskedTextCareLg.Mask)

                _varAction = UserFile.VarAction
                Select Case _varAction
                    Case 0
                        RadioButtonDoNothing.Checked = True
                    Case 1
                        RadioButtonNewRow.Checked = True
                    Case 2
                        RadioButtonNewPage.Checked = True

                End Select

                _formChange = UserFile.FormChange

                Select Case _formChange
                    Case 0
                        RadioButton1.Checked = True
                    Case 1
                        RadioButton2.Checked = True
                    Case 2
                        RadioButton3.Checked = True
                End Select

                _varCount = UserFile.VarCount
                _printerName = UserFile.PrinterName
                _dotMatrixPrinter = UserFile.DotMatrix
                _printerFont1 = UserFile.PrinterFont1
                _fontReplacement1 = UserFile.FontReplacement1
                _screenPoints1 = UserFile.ScreenPoints1
                _screenFont1 = UserFile.ScreenFont1
                _printerFont2 = UserFile.PrinterFont2
                _fontReplacement2 = UserFile.FontReplacement2
                _screenPoints2 = UserFile.ScreenPoints2
                _printerFont3 = UserFile.PrinterFont3
                _fontReplacement3 = UserFile.FontReplacement3
                _screenPoints3 = UserFile.ScreenPoints3
                _intfEnabled = UserFile.IntfEnabled
                _intfAuth = UserFile.IntfAuth
                _intfUid = UserFile.IntfUid
                _intfPass = UserFile.IntfPass
                _intfServer = UserFile.IntfServer
                _intfDB = UserFile.IntfDB
                _intfExtra = UserFile.IntfExtra
                _intfQty = UserFile.IntfQty
                _cutFlag = UserFile.PrintBy
                ' PrintBy 0 means by cut; any other value selects by bundle.
                If _cutFlag = 0 Then
                    byCutRB.Checked = True
                Else
                    ByBundleRB.Checked = True
                End If

            Else
                ' With no options file, the folder boxes fall back to the values already held in
                ' the form.
                TextBoxLabelsForms.Text = _originalLabelsFolder
                TextBoxGraphicFiles.Text = _originalGraphicsFolder

            End If
        Catch ex As System.InvalidCastException

        End Try

    End Sub
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ValidateGraphicFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGraphicFiles.Leave
        ' Directory.Exists returns False for an empty path, so an empty box also clears GraphicFilesPath.
        If Not Directory.Exists(TextBoxGraphicFiles.Text) Then
            MsgBox("Form & Label Directory needs to be included in Preference Options", MsgBoxStyle.Exclamation, "Directory Missing")
            ReportGridHelper.GraphicFilesPath = ""
            TextBoxGraphicFiles.Text = ""

        End If
    End Sub

    Private Sub OnLabelsFormsChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub OnLabelFormTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnFormComboChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxForm.SelectedIndexChanged
       RefreshLabelPreview()
    End Sub
    Private Sub OnCareLgChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnLabelsFolderLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxLabelsForms.Leave
        ' The folder is checked only while Tag is empty. After OK sets Tag, later Leave events
        ' skip the check.
        If Me.Tag = "" Then
            ValidateLabelsFolder()
        End If
    End Sub

    Private Sub OnCareMaskLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextCareLg.Leave, MaskedTextCareMed.Leave, MaskedTextCareSmall.Leave
        If sender Is MaskedTextCareSmall Then
            _careSmall = CInt(Val(MaskedTextCareSmall.Text))
        ElseIf sender Is MaskedTextCareMed Then
            _careMed = CInt(Val(MaskedTextCareMed.Text))
        ElseIf sender Is MaskedTextCareLg Then
            _careLg = CInt(Val(MaskedTextCareLg.Text))
        End If
    End Sub

    Private Sub OnSaveDefaultForms(ByVal sender As Object, ByVal e As System.EventArgs)
        PopulateFormOrLabelCombo()
    End Sub

    Private Sub OnJustifyChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioJustR.CheckedChanged, RadioJustC.CheckedChanged, RadioJustL.CheckedChanged
        ' Each radio change fires CheckedChanged for both the button that cleared and the one that
        ' set. Reading all three leaves the code of the checked one.
        If RadioJustL.Checked Then _selectedJustification = enumTextAlign.Left
        If RadioJustC.Checked Then _selectedJustification = enumTextAlign.Center
        If RadioJustR.Checked Then _selectedJustification = enumTextAlign.Right

    End Sub

    Private Sub OnUnitsChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMM.CheckedChanged, RadioButtonCM.CheckedChanged, RadioButtonInch.CheckedChanged
        ' The units code must be set before RefreshLabelPreview, which converts the form's sizes
        ' into these units.
        If RadioButtonInch.Checked Then _selectedUnits = enumUnits.Inches
        If RadioButtonCM.Checked Then _selectedUnits = enumUnits.Centimeters
        If RadioButtonMM.Checked Then _selectedUnits = enumUnits.Millimeters
        RefreshLabelPreview()
    End Sub

    Private Sub RefreshLabelPreview()

        ' The combo text is kept as the default form or default label, depending on the mode.
        If (ComboBoxForm.Text <> String.Empty) And RadioButtonForm.Checked Then
            _defaultForm = ComboBoxForm.Text
        Else
            If (ComboBoxForm.Text <> String.Empty) And RadioButtonLabel.Checked Then
                _defaultLabel = ComboBoxForm.Text
            End If
        End If
        Dim LabelForm As String
        ' In label mode the label file is read to find its form. In form mode the remembered form
        ' name is used, even when the combo is empty.
        If RadioButtonLabel.Checked And ComboBoxForm.Text <> String.Empty And ComboBoxForm.Text <> "" Then
            Dim CareLabel As New clsCareLabel
            CareLabel.ReadLabel(ComboBoxForm.Text)
            LabelForm = CareLabel.LabelForm
        Else
            LabelForm = _defaultForm
        End If


        If Not LabelForm Is Nothing Then

            If LabelForm <> String.Empty Then
                Dim targetUnits As Int16
                Dim formUnits As Int16
                Dim convertedSize As Single
                Dim MyForm As New clsCareForm
                MyForm.ReadForm(LabelForm)

                LabelFormDes.Text = MyForm.FDescription

                ' Two digits, so 3 labels per row shows as "03".
                LabelLPR.Text = Format(MyForm.LabelsPerRow, "00")

                LabelRPP.Text = CStr(MyForm.RowsPerPage)

                formUnits = CShort(MyForm.Units)
                targetUnits = _selectedUnits

                ' Sizes are converted from the form's own units to the units picked on this
                ' screen, then shown to two decimals.
                convertedSize = ReportGridHelper.ConvertUnits(formUnits, targetUnits, MyForm.LabelWidth)
                LabelWidth.Text = Format(convertedSize, "0.00")

                convertedSize = ReportGridHelper.ConvertUnits(formUnits, targetUnits, MyForm.LabelHeight)
                LabelHeight.Text = Format(convertedSize, "0.00")
                MyForm = Nothing
            End If
        End If

    End Sub

    Private Sub OnBrowseLabelsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseData.Click
        ' Only a chosen folder replaces the box and the labels and forms folder; Cancel leaves both
        ' as they were.
        Dim Result As DialogResult = FolderBrowserDialog1.ShowDialog
        If Result = DialogResult.OK Then
            TextBoxLabelsForms.Text = FolderBrowserDialog1.SelectedPath
            ReportGridHelper.LabelsFormsPath = TextBoxLabelsForms.Text
        End If

    End Sub

    Private Sub OnBrowseGraphicsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseGraphics.Click
        Dim Result As DialogResult = FolderBrowserDialog1.ShowDialog
        If Result = DialogResult.OK Then TextBoxGraphicFiles.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub OnFontStyleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same 1/0 encoding that LoadOptions reads from the options file.
        If CheckBoxBold.Checked Then
            _boldFlag = 1
        Else
            _boldFlag = 0
        End If

        If CheckBoxItalic.Checked Then
            _italicFlag = 1
        Else
            _italicFlag = 0
        End If

        If CheckBoxUnderline.Checked Then
            _underlineFlag = 1
        Else
            _underlineFlag = 0
        End If
    End Sub


    Private Sub OnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, ExitToolStripMenuItem.Click
        ' Tag is set before Close so the folder check in OnLabelsFolderLeave no longer runs.
        Me.Tag = Button2.Tag
        ReportGridHelper.LabelsFormsPath = _originalLabelsFolder
        ReportGridHelper.GraphicFilesPath = _originalGraphicsFolder
        Me.Close()

    End Sub

    Private Sub OnVarActionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonNewPage.CheckedChanged, RadioButtonNewRow.CheckedChanged, RadioButtonDoNothing.CheckedChanged

        If RadioButtonDoNothing.Checked Then
            _varAction = 0
        Else
            If RadioButtonNewRow.Checked Then
                _varAction = 1
            Else
                _varAction = 2
            End If
        End If

    End Sub

    Private Sub OnFormChangeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged

        If RadioButton1.Checked Then
            _formChange = 0
        Else
            If RadioButton2.Checked Then
                _formChange = 1
            Else
                _formChange = 2
            End If
        End If

    End Sub

    Private Sub OnChooseFontClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetFont.Click
        Dim Result As DialogResult = FontDialog1.ShowDialog()
        If Result = DialogResult.OK Then
            Dim fnt As Font = FontDialog1.Font
            LabelFont.Text = fnt.Name
            CheckBoxBold.Checked = fnt.Bold
            CheckBoxItalic.Checked = fnt.Italic
            CheckBoxUnderline.Checked = fnt.Underline
            NumericUpDownPoints.Value = CDec(fnt.SizeInPoints)
            _fontName = fnt.Name
            _fontPoints = fnt.SizeInPoints
        End If

    End Sub

    Private Sub LoadPrinterFonts()
        Dim dmFonts(100) As String
        ' here we get the font names
        _dotMatrixPrinter = Trim(DMPrinterTB.Text)
        ' The printer name is trimmed before the enumerator is asked for its fonts.
        StansSoftwareServices.PrinterEnumerator.Fetch(_dotMatrixPrinter)
        ' here we put the font names in the dmFonts(number) array
        dmFonts = StansSoftwareServices.PrinterEnumerator.GetdmFonts()
        ' if there are any items in the listboxes, lets get rid of them
        ListBox1.Items.Clear()
        ' Reloading printer fonts also drops any fonts already chosen in the second list.
        ListBox2.Items.Clear()
        ' retrieve all from the array add the names to the listbox
        For IntquadInfo As Integer = 0 To 99
            ' but be careful we has 100 blank slots in there
            If dmFonts(IntquadInfo) <> String.Empty Then
                ' Only add if there is a font name, ignore the blank slots
                ListBox1.Items.Add(dmFonts(IntquadInfo))
            End If
        Next
    End Sub

    Private Sub OnAddFontClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' here I determined if the box was selected and so on... if it
        ' is then move it to the other listbox for printing... right now only
        ' is a maximum of 3 fonts allowed, so the box won't sent more than three
        ' fonts... if you change the listbox in the designer then change the code 
        ' accordingly
        ' At most three printer fonts can be chosen. The font is moved rather than copied, so it
        ' cannot be chosen twice.
        If ListBox2.Items.Count < 3 And ListBox1.SelectedIndex > -1 Then
            ListBox2.Items.Add(ListBox1.SelectedItem.ToString)
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

    End Sub

    Private Sub OnRemoveFontClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ListBox2.SelectedIndex > -1 Then
            ' A removed font goes to the end of the first list, not back to its earlier place.
            ListBox1.Items.Add(ListBox2.SelectedItem.ToString)
            ListBox2.Items.Remove(ListBox2.SelectedItem)
        End If
    End Sub

    Private Sub OnPaintPreview(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub OnMaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles MaskedTextCareSmall.MaskInputRejected

    End Sub

    Private Sub OnLabelsPerRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelLPR.Click

    End Sub

    ''' <summary>
    ''' This handles only RadioButtonLabel, but CheckedChanged fires when it is cleared as well as
    ''' when it is set, so switching either way refills the list. Code 0 lists forms and 1 lists
    ''' labels.
    ''' </summary>
    Private Sub RefreshComboForms(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonLabel.CheckedChanged
        ComboBoxForm.Items.Clear()
        If RadioButtonForm.Checked Then
            ReportGridHelper.FillComboBox(ComboBoxForm, 0, _defaultForm)
            ' Only the selection of the active mode is kept; the other one is cleared.
            _defaultLabel = String.Empty
        Else
            ReportGridHelper.FillComboBox(ComboBoxForm, 1, _defaultLabel)
            _defaultForm = String.Empty

        End If

    End Sub

    Private Function ValidateLabelsFolder() As MsgBoxResult
        ' The result stays Cancel unless the user confirms or the folder and default file both
        ' exist.
        Dim Result As MsgBoxResult = MsgBoxResult.Cancel
        Dim CreateFolder As Boolean
        Dim DefaultFile As String
        Dim LabelsFolder As String = TextBoxLabelsForms.Text
        DefaultFile = My.Computer.FileSystem.CombinePath(LabelsFolder, FORM_TEMPLATE_FILE)
        ' A missing folder and a missing default file both prompt, and both lead to creating the
        ' folder and the default forms.
        If Not Directory.Exists(LabelsFolder) Then
            Result = CType(MessageBox.Show("", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question), MsgBoxResult)
            CreateFolder = True
        ElseIf Not File.Exists(DefaultFile) Then
            Result = CType(MessageBox.Show("", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question), MsgBoxResult)
            CreateFolder = True
        Else
            Result = MsgBoxResult.Ok
            ReportGridHelper.LabelsFormsPath = LabelsFolder
        End If

        If Result = MsgBoxResult.Ok And CreateFolder Then
            ReportGridHelper.LabelsFormsPath = LabelsFolder
            Try
                Dim DefaultForms As New clsCareForm
                ' CreateDirectory does nothing if the folder already exists. It returns the full
                ' path, which replaces the typed one.
                ReportGridHelper.LabelsFormsPath = Directory.CreateDirectory(ReportGridHelper.LabelsFormsPath).FullName
                DefaultForms.CreateDefaultForms()
                PopulateFormOrLabelCombo()
            Catch ex As IOException
                ' On an IO failure the path is cleared and Cancel is returned, so the caller sees
                ' that nothing was created.
                ReportGridHelper.LabelsFormsPath = ""
                MessageBox.Show("", "Directory Missing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Result = MsgBoxResult.Cancel
            End Try
        End If
        Return Result
    End Function

End Class
