' Loads the user's saved options into this dialog's controls when it opens, and writes them back
' to the options file when Button1 is clicked. On load, LoadOptions fills the underscore fields,
' and the code then copies those fields into checkboxes, radio buttons, list boxes and combos. On
' save, the labels folder is validated first. A clsUserOptionsFile is then built from the same
' fields, the current control states and values carried over from UserFile. The three printer-font
' substitution slots are shared by both paths: load moves them into ListBox2 and then clears them,
' and save rebuilds them from ListBox2 alone.
Imports System.Text
Imports App.Reporting

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' please read the UserPreferenceChanged event topic for a list of settings under this category.
        ' changes to the system fonts happen while the computer is running,
        ' the operating system fires the event.
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            ' Only changes in the Window category reset the form font, so the dialog follows the
            ' system icon-title font while it is open.
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Public Function ShowForm() As DialogResult
        ' TopMost is set before ShowDialog so the modal dialog opens above other windows, and the
        ' caller gets the DialogResult from ShowDialog.
        Me.TopMost = True
        Return Me.ShowDialog()
    End Function

    Private Sub LoadScreenOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sentinel developer ID of the vendor
        Const DEVELOPER_ID As Integer = 0
        Const LICENSE_ID As Integer = 57907
        Const APPLICATION_ID As Integer = 43
        Const FILE_ID As Integer = 32
        Dim retval As Integer
        Dim keyValue As Integer

        Using GaiaObject As New clsSentinelKey
            Dim lObject As New clsSentinelKeysLicense
            ' The folder paths are captured before LoadOptions runs, so these fields keep the
            ' folders that were in effect when the screen opened.
            _originalLabelsFolder = ReportGridHelper.LabelsFormsPath
            _originalGraphicsFolder = ReportGridHelper.GraphicFilesPath
            LoadOptions()
            LabelFont.Text = _fontName
            ' The tab at index 4 is kept in _dataTabPage and then removed from the control, so it
            ' is hidden but can be added back later. Any tabs after it shift down by one index.
            _dataTabPage = TabControl1.TabPages(4)
            TabControl1.Controls.Remove(TabControl1.TabPages(4))

            ' Any exception from the key calls is caught, so the rest of the load still runs.
            Try
                retval = lObject.Initialize_SOFTWARE_KEY()
                retval = GaiaObject.SFNTGetLicense(DEVELOPER_ID, lObject.SOFTWARE_KEY, LICENSE_ID, FILE_ID)
                retval = GaiaObject.SFNTReadInteger(APPLICATION_ID, keyValue)
            Catch ex As Exception

            End Try
        End Using
        ' The data-interface controls are filled only when _intfEnabled is 1; otherwise they keep
        ' their designer values. An _intfAuth of 0 selects Windows authentication and any other
        ' value selects SQL.
        If _intfEnabled = 1 Then
            EnableDataCKB.Checked = True
            If _intfAuth = 0 Then
                WindowsAuthRB.Checked = True
            Else
                SQLAuthRB.Checked = True
            End If
            UserTB.Text = _intfUid
            PassTB.Text = _intfPass
            ServerTB.Text = _intfServer
            DatabaseTB.Text = _intfDB

            ' An _intfExtra of 0 checks the percent box and any other value checks the quantity
            ' box; the save code writes the same 0/1 mapping back.
            If _intfExtra = 0 Then
                ExtraPercentCKB.Checked = True
            Else
                ExtraQtyCKB.Checked = True
            End If
            ByteAmountMTB.Text = Format(_intfQty, "")

            If _cutFlag = 0 Then
                ByBundleRB.Checked = True
            Else
                byCutRB.Checked = True
            End If

        End If

        Try
            ' A stored size outside the control's Minimum..Maximum throws
            ' ArgumentOutOfRangeException. For example, a stored 500 with a smaller maximum falls
            ' back to 8 points.
            NumericUpDownPoints.Value = _fontPoints
        Catch ex As ArgumentOutOfRangeException
            NumericUpDownPoints.Value = 8
        End Try
        ' The style flags are stored as integers, and only the value 1 checks a box.
        CheckBoxBold.Checked = (_boldFlag = 1)
        CheckBoxItalic.Checked = (_italicFlag = 1)
        CheckBoxUnderline.Checked = (_underlineFlag = 1)
        ' Any justification other than Center or Right selects left, and any units other than
        ' centimeters or millimeters select inches.
        Select Case _justification
            Case enumTextAlign.Center
                RadioJustC.Checked = True
            Case enumTextAlign.Right
                RadioJustR.Checked = True
            Case Else
                RadioJustL.Checked = True
        End Select
        Select Case _units
            Case enumUnits.Centimeters
                RadioButtonCM.Checked = True
            Case enumUnits.Millimeters
                RadioButtonMM.Checked = True
            Case Else
                RadioButtonInch.Checked = True
        End Select
        ' Values outside 0–2 match no case, so every radio button in the group keeps its designer
        ' state.
        Select Case _varAction
            Case 0
                RadioButtonDoNothing.Checked = True
            Case 1
                RadioButtonNewRow.Checked = True
            Case 2
                RadioButtonNewPage.Checked = True
        End Select
        Select Case _formChange
            Case 0
                RadioButton1.Checked = True
            Case 1
                RadioButton2.Checked = True
            Case 2
                RadioButton3.Checked = True
        End Select
        ' Each care value is formatted using its own control's mask as the format string.
        MaskedTextCareSmall.Text = Format(_careSmall, MaskedTextCareSmall.Mask)
        MaskedTextCareMed.Text = Format(_careMed, MaskedTextCareMed.Mask)
        MaskedTextCareLg.Text = Format(_careLg, MaskedTextCareLg.Mask)
        NumericUpDown1.Value = _varCount
        ' With no labels and forms folder, PanelPath is brought to the front instead of filling the
        ' form combo.
        If ReportGridHelper.LabelsFormsPath = "" Or ReportGridHelper.LabelsFormsPath Is Nothing Then
            PanelPath.BringToFront()
        Else
            PopulateFormOrLabelCombo()
        End If

        DMPrinterTB.Text = _dotMatrixPrinter
        ' Printer fonts are loaded only when a dot-matrix printer is named. After that, each saved
        ' substitution font moves from ListBox1 to ListBox2, and removing a name that is not in
        ' ListBox1 does nothing.
        If Not (_dotMatrixPrinter = String.Empty) Then
            LoadPrinterFonts()
        End If

        If _printerFont1 <> String.Empty Then
            ListBox2.Items.Add(_printerFont1)
            ListBox1.Items.Remove(_printerFont1)
        End If
        If _printerFont2 <> String.Empty Then
            ListBox2.Items.Add(_printerFont2)
            ListBox1.Items.Remove(_printerFont2)
        End If
        If _printerFont3 <> String.Empty Then
            ListBox2.Items.Add(_printerFont3)
            ListBox1.Items.Remove(_printerFont3)
        End If
        ComboBoxScreenFont.Text = ReportGridHelper.ScreenFontName
        ' The slots are cleared after being moved into ListBox2, so a save rebuilds them from the
        ' list and not from stale fields.
        ClearFontSubstitutions()
    End Sub

    ''' <summary>
    ''' Resets all three substitution slots to empty names and zero points.
    ''' </summary>
    Private Sub ClearFontSubstitutions()
        _printerFont1 = String.Empty
        _fontReplacement1 = String.Empty
        _screenPoints1 = 0
        _screenFont1 = String.Empty

        _printerFont2 = String.Empty
        _fontReplacement2 = String.Empty
        _screenPoints2 = 0
        _screenFont2 = String.Empty

        _printerFont3 = String.Empty
        _fontReplacement3 = String.Empty
        _screenPoints3 = 0
        _screenFont3 = String.Empty
    End Sub

    Private Sub PopulateFormOrLabelCombo()
        ' ComboBoxForm is cleared first so repeated calls do not add duplicates. The Form radio
        ' asks FillComboBox for type 0 with the default form, and otherwise for type 1 with the
        ' default label.
        If Not String.IsNullOrEmpty(ReportGridHelper.LabelsFormsPath) Then
            If ReportGridHelper.LabelsFormsPath <> "" Then
                ComboBoxForm.Items.Clear()
                If RadioButtonForm.Checked Then
                    ReportGridHelper.FillComboBox(ComboBoxForm, 0, _defaultForm)
                Else
                    ReportGridHelper.FillComboBox(ComboBoxForm, 1, _defaultLabel)
                End If
            End If
        End If

    End Sub

    Private Sub SaveScreenOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim result As MsgBoxResult = ValidateLabelsFolder()
        Dim i As Integer
        Dim sb As New StringBuilder

        ' The clicked button's Tag is copied to the form so the caller can read it after the
        ' dialog closes.
        Me.Tag = Button1.Tag
        Me.Cursor = Cursors.WaitCursor

        ' Options are written only when folder validation returns Ok. The cursor reset and Close
        ' below run either way, so the dialog closes unsaved when validation does not return Ok.
        If result = MsgBoxResult.Ok Then

            ClearFontSubstitutions()

            Dim nostr As String = String.Empty
            Dim updateoptions As clsUserOptionsFile
            ' The slots are refilled only when the dot-matrix text is non-blank after trimming.
            ' Each ListBox2 entry is wrapped in tildes, so "Draft 10" becomes "~Draft 10~", and
            ' the builder is emptied before the next entry. Indexes 0 and 1 go to slots 1 and 2,
            ' and every later index writes slot 3, so with four entries the fourth replaces the
            ' third.
            If Not Trim(DMPrinterTB.Text) = nostr Then
                _printerFont1 = nostr
                _fontReplacement1 = nostr
                _printerFont2 = nostr
                _fontReplacement2 = nostr
                _printerFont3 = nostr
                _fontReplacement3 = nostr
                Dim n As Integer = ListBox2.Items.Count - 1
                For i = 0 To n
                    Select Case i
                        Case 0
                            _printerFont1 = ListBox2.Items.Item(i).ToString
                            sb.Append("~")
                            sb.Append(_printerFont1)
                            sb.Append("~")
                            _fontReplacement1 = sb.ToString
                            sb.Remove(0, sb.Length)
                        Case 1
                            _printerFont2 = ListBox2.Items.Item(i).ToString
                            sb.Append("~")
                            sb.Append(_printerFont2)
                            sb.Append("~")
                            _fontReplacement2 = sb.ToString
                            sb.Remove(0, sb.Length)
                        Case Else
                            _printerFont3 = ListBox2.Items.Item(i).ToString
                            sb.Append("~")
                            sb.Append(_printerFont3)
                            sb.Append("~")
                            _fontReplacement3 = sb.ToString
                            sb.Remove(0, sb.Length)
                    End Select

                Next i
            End If

            ' The chosen screen font is stored on ReportGridHelper first, and slot 1's ScreenFont
            ' below reads it from there.
            ReportGridHelper.ScreenFontName = ComboBoxScreenFont.Text

            ' Units and justification are saved from _selectedUnits and _selectedJustification,
            ' not from the values loaded earlier.
            _units = _selectedUnits
            _justification = _selectedJustification
            ' CalVal, the barcode font and size, and the recent labels are copied unchanged from
            ' UserFile, so this dialog does not alter them.
            updateoptions = New clsUserOptionsFile With _
            {.FontName = _fontName, _
             .FontPoints = _fontPoints, _
             .FontBold = _boldFlag, _
             .FontItalic = _italicFlag, _
             .FontUnderline = _underlineFlag, _
             .Just = _justification, _
             .Units = _units, _
             .DefaultForm = _defaultForm, _
             .DefaultLabel = _defaultLabel, _
             .CalVal = UserFile.CalVal, .BarcodeFont = UserFile.BarcodeFont, .BarcodePoints = UserFile.BarcodePoints, _
             .RecentLabel1 = UserFile.RecentLabel1, .RecentLabel2 = UserFile.RecentLabel2, .RecentLabel3 = UserFile.RecentLabel3 _
            }
            ' The 0/1 stored here matches the type argument that PopulateFormOrLabelCombo passes
            ' to FillComboBox.
            If RadioButtonForm.Checked Then
                updateoptions.FormOrLabel = 0
            Else
                updateoptions.FormOrLabel = 1
            End If
            updateoptions.CareSmall = _careSmall
            updateoptions.CareMed = _careMed
            updateoptions.CareLg = _careLg
            updateoptions.VarAction = _varAction
            updateoptions.VarCount = _varCount
            updateoptions.FormChange = _formChange
            updateoptions.PrinterName = _printerName
            updateoptions.DotMatrix = DMPrinterTB.Text
            updateoptions.PrinterFont1 = _printerFont1
            updateoptions.FontReplacement1 = _fontReplacement1
            ' Each screen point size comes from the printer font's name through ExtractNumber and
            ' is converted to Single. Only slot 1 is given a screen font name here.
            updateoptions.ScreenPoints1 = CSng(ExtractNumber(_printerFont1))
            updateoptions.ScreenFont1 = ReportGridHelper.ScreenFontName
            updateoptions.PrinterFont2 = _printerFont2
            updateoptions.FontReplacement2 = _fontReplacement2
            updateoptions.ScreenPoints2 = CSng(ExtractNumber(_printerFont2))
            updateoptions.PrinterFont3 = _printerFont3
            updateoptions.FontReplacement3 = _fontReplacement3
            updateoptions.ScreenPoints3 = CSng(ExtractNumber(_printerFont3))


            ' Checkbox and radio states are stored as 0/1 integers, in the same encoding that the
            ' load code reads.
            If EnableDataCKB.Checked Then updateoptions.IntfEnabled = 1 Else updateoptions.IntfEnabled = 0
            If WindowsAuthRB.Checked Then updateoptions.IntfAuth = 0 Else updateoptions.IntfAuth = 1
            updateoptions.IntfUid = UserTB.Text
            updateoptions.IntfPass = PassTB.Text
            updateoptions.IntfServer = ServerTB.Text
            updateoptions.IntfDB = DatabaseTB.Text
            If ExtraPercentCKB.Checked Then updateoptions.IntfExtra = 0 Else updateoptions.IntfExtra = 1
            If byCutRB.Checked Then updateoptions.PrintBy = 0 Else updateoptions.PrintBy = 1

            Try
                ' CInt fails on empty or non-numeric text, and the catch then stores 0. For
                ' example, "12" gives 12 and "" gives 0.
                updateoptions.IntfQty = CInt(ByteAmountMTB.Text)
            Catch ex As Exception
                updateoptions.IntfQty = 0
            End Try

            ' A new options file is written first only when none exists at OptionsFilePath. Both paths
            ' then update it.
            If Not IO.File.Exists(ReportGridHelper.OptionsFilePath) Then
                updateoptions.WriteNewOptionsFile()
            End If
            updateoptions.UpdateOptionsFile()
        End If

        ' The cursor is restored before closing because the wait cursor was set on entry.
        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub


End Class
