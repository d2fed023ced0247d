Imports System.Text
Imports App.Reporting

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' please read the UserPreferenceChanged event topic for a list of settings under this category.
        ' changes to the system fonts happen while the computer is running,
        ' the operating system fires the event.
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            ' A change in the Window category makes the form follow the current icon title font.
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Public Function ShowForm() As DialogResult
        ' TopMost is set before ShowDialog so the modal dialog opens above other windows.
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

        ' End Using disposes the key object even when a call inside throws.
        Using GaiaObject As New clsSentinelKey
            Dim lObject As New clsSentinelKeysLicense
            _stringSettingOne = ReportGridHelper.LabelsFormsPath
            _stringSettingTwo = ReportGridHelper.GraphicFilesPath
            LoadOptions()
            LabelFont.Text = _lookupTextThree
            _dataTabPage = TabControl1.TabPages(4)
            ' A reference to the fifth tab is kept in _dataTabPage before it is removed. Any tabs
            ' after it then move down one index.
            TabControl1.Controls.Remove(TabControl1.TabPages(4))

            ' Any exception from the key calls is caught and ignored, so the screen still loads.
            ' keyValue then stays 0 unless a call set it first, and each retval overwrites the
            ' last.
            Try
                retval = lObject.Initialize_SOFTWARE_KEY()
                retval = GaiaObject.SFNTGetLicense(DEVELOPER_ID, lObject.SOFTWARE_KEY, LICENSE_ID, FILE_ID)
                retval = GaiaObject.SFNTReadInteger(APPLICATION_ID, keyValue)
            Catch ex As Exception

            End Try
        End Using
        ' The database controls are filled only when the stored flag is exactly 1. Otherwise they
        ' keep their designer values.
        If _intSettingSeven = 1 Then
            EnableDataCKB.Checked = True
            If _intSettingEight = 0 Then
                WindowsAuthRB.Checked = True
            Else
                SQLAuthRB.Checked = True
            End If
            UserTB.Text = _rowHint
            PassTB.Text = _rowNote
            ServerTB.Text = _rowCaption
            DatabaseTB.Text = _rowFooter

            If _intSettingNine = 0 Then
                ExtraPercentCKB.Checked = True
            Else
                ExtraQtyCKB.Checked = True
            End If
            ByteAmountMTB.Text = Format(_intSettingTen, "")

            If _cutFlag = 0 Then
                ByBundleRB.Checked = True
            Else
                byCutRB.Checked = True
            End If

        End If

        ' Only an out-of-range size is caught, and it falls back to 8 points.
        Try
            NumericUpDownPoints.Value = _floatSettingOne
        Catch ex As ArgumentOutOfRangeException
            NumericUpDownPoints.Value = 8
        End Try
        CheckBoxBold.Checked = (_boldFlag = 1)
        CheckBoxItalic.Checked = (_borderStyle = 1)
        CheckBoxUnderline.Checked = (_alignmentMode = 1)
        ' Any value other than Center or Right shows as left justified.
        Select Case _shortSettingSeven
            Case CInt(enumTextAlign.Center)
                RadioJustC.Checked = True
            Case CInt(enumTextAlign.Right)
                RadioJustR.Checked = True
            Case Else
                RadioJustL.Checked = True
        End Select
        ' Any value other than centimeters or millimeters shows as inches.
        Select Case _fontStyleIndex
            Case CInt(enumUnits.Centimeters)
                RadioButtonCM.Checked = True
            Case CInt(enumUnits.Millimeters)
                RadioButtonMM.Checked = True
            Case Else
                RadioButtonInch.Checked = True
        End Select
        ' A value outside 0 to 2 leaves these radio buttons as the designer set them.
        Select Case _intSettingFour
            Case 0
                RadioButtonDoNothing.Checked = True
            Case 1
                RadioButtonNewRow.Checked = True
            Case 2
                RadioButtonNewPage.Checked = True
        End Select
        Select Case _intSettingSix
            Case 0
                RadioButton1.Checked = True
            Case 1
                RadioButton2.Checked = True
            Case 2
                RadioButton3.Checked = True
        End Select
        MaskedTextCareSmall.Text = Format(_intSettingOne, MaskedTextCareSmall.Mask)
        MaskedTextCareMed.Text = Format(_intSettingTwo, MaskedTextCareMed.Mask)
        MaskedTextCareLg.Text = Format(_intSettingThree, MaskedTextCareLg.Mask)
        NumericUpDown1.Value = _intSettingFive
        ' With no labels and forms folder, PanelPath is brought to the front instead of filling the
        ' form combo.
        If ReportGridHelper.LabelsFormsPath = "" Or ReportGridHelper.LabelsFormsPath Is Nothing Then
            PanelPath.BringToFront()
        Else
            PopulateFormFontCombo()
        End If

        DMPrinterTB.Text = _pageTitle
        If Not (_pageTitle = String.Empty) Then
            LoadPrinterFonts()
        End If

        ' Up to three saved printer fonts move from ListBox1 to ListBox2 in slot order. This keeps
        ' the same order when they are saved back.
        If _pageNote <> String.Empty Then
            ListBox2.Items.Add(_pageNote)
            ListBox1.Items.Remove(_pageNote)
        End If
        If _stringSettingEleven <> String.Empty Then
            ListBox2.Items.Add(_stringSettingEleven)
            ListBox1.Items.Remove(_stringSettingEleven)
        End If
        If _itemHint <> String.Empty Then
            Dim i As Integer = ListBox2.Items.Add(_itemHint)
            ListBox1.Items.Remove(_itemHint)
        End If
        ComboBoxScreenFont.Text = ReportGridHelper.ScreenFontName
        ' The substitution fields are cleared once the controls hold them. Saving rebuilds them
        ' from ListBox2.
        ResetOptionValues()
    End Sub

    ''' <summary>
    ''' Each group of four fields is one substitution slot: three strings go empty and one number
    ''' goes to 0.
    ''' </summary>
    Private Sub ResetOptionValues()
        _pageNote = String.Empty
        _pageFooter = String.Empty
        _floatSettingTwo = 0
        _headerText = String.Empty

        _stringSettingEleven = String.Empty
        _captionText = String.Empty
        _floatSettingThree = 0
        _itemLabel = String.Empty

        _itemHint = String.Empty
        _itemTooltip = String.Empty
        _floatSettingFour = 0
        _rowLabel = String.Empty
    End Sub

    Private Sub PopulateFormFontCombo()
        If Not String.IsNullOrEmpty(ReportGridHelper.LabelsFormsPath) Then
            If ReportGridHelper.LabelsFormsPath <> "" Then
                ComboBoxForm.Items.Clear()
                ' Forms use mode 0 with the default form, and labels use mode 1 with the default
                ' label.
                If RadioButtonForm.Checked Then
                    ReportGridHelper.FillComboBox(ComboBoxForm, 0, _lookupTextOne)
                Else
                    ReportGridHelper.FillComboBox(ComboBoxForm, 1, _lookupTextTwo)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Options are written only when ValidateLabelsFolder returns Ok. The form closes either way.
    ''' </summary>
    Private Sub SaveScreenOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim result As MsgBoxResult = ValidateLabelsFolder()
        Dim i As Integer
        Dim sb As New StringBuilder

        Me.Tag = Button1.Tag
        Me.Cursor = Cursors.WaitCursor

        If result = MsgBoxResult.Ok Then

            ResetOptionValues()

            Dim nostr As String = String.Empty
            Dim updateoptions As clsUserOptionsFile
            ' Substitutions are rebuilt only when the dot-matrix printer box has non-blank text.
            ' Otherwise the reset above leaves them empty.
            If Not Trim(DMPrinterTB.Text) = nostr Then
                _pageNote = nostr
                _pageFooter = nostr
                _stringSettingEleven = nostr
                _captionText = nostr
                _itemHint = nostr
                _itemTooltip = nostr
                ' With an empty ListBox2, n is -1 and the loop does not run. Item 0 fills slot 1
                ' and item 1 fills slot 2. Every later item overwrites slot 3, so only the last
                ' one is kept.
                Dim n As Integer = ListBox2.Items.Count - 1
                For i = 0 To n
                    Select Case i
                        Case 0
                            _pageNote = ListBox2.Items.Item(i).ToString
                            ' Each name is wrapped in tildes, for example Arial becomes ~Arial~.
                            sb.Append("~")
                            sb.Append(_pageNote)
                            sb.Append("~")
                            _pageFooter = sb.ToString
                            ' The builder is emptied so the next slot does not carry over this
                            ' text.
                            sb.Remove(0, sb.Length)
                        Case 1
                            _stringSettingEleven = ListBox2.Items.Item(i).ToString
                            sb.Append("~")
                            sb.Append(_stringSettingEleven)
                            sb.Append("~")
                            _captionText = sb.ToString
                            sb.Remove(0, sb.Length)
                        Case Else
                            _itemHint = ListBox2.Items.Item(i).ToString
                            sb.Append("~")
                            sb.Append(_itemHint)
                            sb.Append("~")
                            _itemTooltip = sb.ToString
                            sb.Remove(0, sb.Length)
                    End Select

                Next i
            End If

            ReportGridHelper.ScreenFontName = ComboBoxScreenFont.Text

            ' Units and justification are saved from _shortSettingOne and _shortSettingTwo, not
            ' from the values loaded earlier.
            _fontStyleIndex = _shortSettingOne
            _shortSettingSeven = _shortSettingTwo
            updateoptions = New clsUserOptionsFile With _
            {.FontName = _lookupTextThree, _
             .FontPoints = _floatSettingOne, _
             .FontBold = _boldFlag, _
             .FontItalic = _borderStyle, _
             .FontUnderline = _alignmentMode, _
             .Just = _shortSettingSeven, _
             .Units = _fontStyleIndex, _
             .DefaultForm = _lookupTextOne, _
             .DefaultLabel = _lookupTextTwo, _
             .CalVal = UserFile.CalVal, .BarcodeFont = UserFile.BarcodeFont, .BarcodePoints = UserFile.BarcodePoints, _
             .RecentLabel1 = UserFile.RecentLabel1, .RecentLabel2 = UserFile.RecentLabel2, .RecentLabel3 = UserFile.RecentLabel3 _
            }
            If RadioButtonForm.Checked Then
                updateoptions.FormOrLabel = 0
            Else
                updateoptions.FormOrLabel = 1
            End If
            updateoptions.CareSmall = _intSettingOne
            updateoptions.CareMed = _intSettingTwo
            updateoptions.CareLg = _intSettingThree
            updateoptions.VarAction = _intSettingFour
            updateoptions.VarCount = _intSettingFive
            updateoptions.FormChange = _intSettingSix
            updateoptions.PrinterName = _lookupTextFour
            updateoptions.DotMatrix = DMPrinterTB.Text
            updateoptions.PrinterFont1 = _pageNote
            updateoptions.FontReplacement1 = _pageFooter
            updateoptions.ScreenPoints1 = CSng(ExtractNumber(_pageNote))
            updateoptions.ScreenFont1 = ReportGridHelper.ScreenFontName
            updateoptions.PrinterFont2 = _stringSettingEleven
            updateoptions.FontReplacement2 = _captionText
            updateoptions.ScreenPoints2 = CSng(ExtractNumber(_stringSettingEleven))
            updateoptions.PrinterFont3 = _itemHint
            updateoptions.FontReplacement3 = _itemTooltip
            updateoptions.ScreenPoints3 = CSng(ExtractNumber(_itemHint))


            If EnableDataCKB.Checked Then updateoptions.IntfEnabled = 1 Else updateoptions.IntfEnabled = 0
            ' Windows authentication is stored as 0 and SQL authentication as 1, the same as on
            ' load.
            If WindowsAuthRB.Checked Then updateoptions.IntfAuth = 0 Else updateoptions.IntfAuth = 1
            updateoptions.IntfUid = UserTB.Text
            updateoptions.IntfPass = PassTB.Text
            updateoptions.IntfServer = ServerTB.Text
            updateoptions.IntfDB = DatabaseTB.Text
            If ExtraPercentCKB.Checked Then updateoptions.IntfExtra = 0 Else updateoptions.IntfExtra = 1
            If byCutRB.Checked Then updateoptions.PrintBy = 0 Else updateoptions.PrintBy = 1

            ' CInt rounds to the nearest even number, so "2.5" gives 2. Empty, non-numeric or
            ' overflowing text throws, and the catch stores 0.
            Try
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

        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub


End Class
