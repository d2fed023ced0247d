' Collects the settings for a new label and prepares the main window for editing it. The OK
' handler validates the label and form names, checks the printer fonts when dot-matrix output is
' chosen, and refuses a label name that can already be read. It then reads the chosen form,
' computes the print areas, and sizes the main window's panel, text box and picture box to match.
' It publishes the line spacing, background and dot-matrix choice through properties and shared
' ReportGridHelper fields. Callers set CalVal before the user presses OK and read the results
' after DialogResult is OK.
Imports App.Reporting

Public Class DialogNewLabel
    ''' <summary>
    ''' Built once per dialog instance from the labels path and the section directory, so later
    ''' changes to ReportGridHelper.LabelsFormsPath are not seen by an open dialog.
    ''' </summary>
    Dim SectionFilePath As String = My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, My.Resources.SectionDir)

    Dim ReadRtf As String
    Dim _CurrentForm As String
    Dim _CurrentLabel As String

    Dim _LabelIsNew As Boolean

    Dim _dotMatrix As Integer
    Dim _calVal As Integer
    Dim _background As String
    Dim _lineSpacing As Integer
    Dim _rtfText As String

    Public Sub New()
        InitializeComponent()
        ' Subscribing to the static system event keeps the dialog font in step with the system
        ' icon-title font while the dialog lives.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
    End Sub

    Public Property CurrentForm() As String
        Get
            Return _CurrentForm
        End Get
        Set(ByVal value As String)
            _CurrentForm = value
        End Set
    End Property

    Public Property CurrentLabel() As String
        Get
            Return _CurrentLabel
        End Get
        Set(ByVal value As String)
            _CurrentLabel = value
        End Set
    End Property
    Public Property IsLabelNew() As Boolean
        Get
            Return _LabelIsNew
        End Get
        Set(ByVal value As Boolean)
            _LabelIsNew = value
        End Set
    End Property
    ''' <summary>
    ''' Write-only input from the caller. It feeds the print-area calculation and the line spacing.
    ''' If the caller never sets it, it stays 0, so spacing is 240 or 180.
    ''' </summary>
    Public WriteOnly Property CalVal() As Integer
        Set(ByVal value As Integer)
            _calVal = value
        End Set
    End Property
    Public ReadOnly Property DotMatrix() As Integer
        Get
            Return _dotMatrix
        End Get
    End Property
    Public ReadOnly Property Background() As String
        Get
            Return _background
        End Get

    End Property
    Public Property LineSpacing() As Integer
        Get
            Return _lineSpacing
        End Get
        Set(ByVal value As Integer)
            _lineSpacing = value
        End Set
    End Property
    Public Property RtfText() As String
        Get
            Return _rtfText
        End Get
        Set(ByVal value As String)
            _rtfText = value
        End Set
    End Property
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then 'Then IconTitleFont will have changed, so reset it.
            Me.Font = System.Drawing.SystemFonts.IconTitleFont

        End If
    End Sub
    ''' <summary>
    ''' A failed check leaves the dialog open with DialogResult unset. Only the full path reaches OK
    ''' and Close.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim missingNameMessage As String


        Dim rectArr(2) As Rectangle
        Dim thisForm As New clsCareForm
        Dim thisLabel As New clsCareLabel

        ' The names are checked again here because OK_Button is re-enabled only on Leave or
        ' selection change. Text cleared without leaving the field can still reach this point.
        If Trim(ComboNewForm.Text) = String.Empty Or Trim(TextBoxLabelName.Text) = String.Empty Then

            If Trim(ComboNewForm.Text) = String.Empty And Trim(TextBoxLabelName.Text) = String.Empty Then
                missingNameMessage = "Podaj nazwę etykiety i formatki!"
            ElseIf Trim(ComboNewForm.Text) = String.Empty Then

                missingNameMessage = "Podaj nazwę formatki!"
            Else
                missingNameMessage = "Podaj nazwę etykiety!"
            End If

            MessageBox.Show( _
            missingNameMessage, "Nowa etykieta", _
           MessageBoxButtons.OK, MessageBoxIcon.Information)

            rectArr = Nothing
            Exit Sub
        End If
        '***************************************************
        '       For dot matrix printing check whether the standard printer is set and if not inform user
        'and quit the subroutine.  If standard printer is set then proceed normally.
        ' *******************************************************
        If CheckBox1.Checked Then
            ' The options file is read again on each click, so changes made elsewhere since the
            ' dialog opened are taken into account.
            Dim optionsFile As New clsUserOptionsFile
            optionsFile.ReadOptionsFile()

            ' Dot-matrix labels need a printer font and screen font other than the default.
            ' Otherwise the user is warned and the dialog stays open without storing anything.
            If optionsFile.PrinterFont1 = String.Empty Or optionsFile.PrinterFont1 = My.Resources.defaultprinterfont Or _
            ReportGridHelper.ScreenFontName = String.Empty Or ReportGridHelper.ScreenFontName = My.Resources.defaultprinterfont Then
                MsgBox("Drukarka domyślna nie ustawiona. Dalsza praca może przynieść błędne wyniki!", MsgBoxStyle.Critical, _
                    "Etykiety - Ostrzeżenie!")
                Exit Sub
            End If
        End If
        '***************************************************

        If SectionFilePath IsNot Nothing Then
            If SectionFilePath <> My.Resources.defaultprinterfont Then

                Try
                    ' A label that can be read with a non-empty name already exists, so creation
                    ' stops. A missing file or a null reference is swallowed below and treated as
                    ' "no such label".
                    thisLabel.ReadLabel(Trim(TextBoxLabelName.Text))
                    If thisLabel.LabelName IsNot Nothing Then
                        If thisLabel.LabelName <> String.Empty Then

                            MessageBox.Show( _
                           My.Resources.DialogNewLabelMsgBox0, My.Resources.DialogNewLabelMsgBox1, _
                           MessageBoxButtons.OK, MessageBoxIcon.Information)

                            rectArr = Nothing
                            Exit Sub

                        End If
                    End If
                Catch FnotFoundE As IO.FileNotFoundException
                Catch NullRefE As NullReferenceException
                End Try

                Try

                    CurrentForm = Trim(ComboNewForm.Text)
                    thisForm.ReadForm(CurrentForm)
                    Using g As Graphics = Me.CreateGraphics
                        ' ComputePrintAreas returns the rectangles used below. Index 0 sizes the
                        ' whole label panel and index 1 sizes the writable contents area.
                        rectArr = ReportGridHelper.ComputePrintAreas(g, thisForm, _calVal)
                    End Using

                    With My.Forms.frmCalrelinMain.LabelFormPanel
                        .Width = rectArr(0).Width
                        .Height = rectArr(0).Height
                    End With

                    With My.Forms.frmCalrelinMain.LabelContentsRTB
                        .Width = rectArr(1).Width
                        .Height = rectArr(1).Height
                        .SetBounds(0, 0, rectArr(1).Width, rectArr(1).Height)


                    End With

                    With My.Forms.frmCalrelinMain.WriteLabelPB

                        .Width = rectArr(1).Width
                        .Height = rectArr(1).Height
                        .SetBounds(rectArr(1).X, rectArr(1).Y, rectArr(1).Width, rectArr(1).Height)

                        .Left = 0
                        ' This bottom-aligns the picture box in the panel. For example, a panel
                        ' 400 high and a box 300 high give Top = 100.
                        .Top = My.Forms.frmCalrelinMain.LabelFormPanel.Height - .Height
                        Try
                            ' An empty or unreadable path throws here and the error is ignored.
                            ' Then no image is set and _background keeps its previous value,
                            ' because it is assigned only after a successful load.
                            .BackgroundImage = Bitmap.FromFile(BackgroundTB.Text)
                            _background = BackgroundTB.Text
                            If BITileRB.Checked Then
                                .BackgroundImageLayout = ImageLayout.Tile
                            ElseIf BIStretchRB.Checked Then
                                .BackgroundImageLayout = ImageLayout.Stretch
                            End If
                        Catch exp As Exception

                        End Try

                    End With
                    ' Clearing runs first, so an RTF file loaded through Button1 still replaces
                    ' the text even when Clear is checked.
                    If CheckBoxClear.Checked = True Then
                        RtfText = String.Empty
                    End If

                    ' VB string equality treats Nothing as equal to String.Empty, so when no file
                    ' was loaded RtfText is left as the caller set it.
                    If ReadRtf <> String.Empty Then
                        RtfText = ReadRtf
                    End If

                    CurrentForm = Trim(ComboNewForm.Text)
                    CurrentLabel = Trim(TextBoxLabelName.Text)

                    My.Forms.frmCalrelinMain.LabelContentsRTB.Invalidate()

                Catch NullRefE As NullReferenceException

                    rectArr = Nothing
                    MessageBox.Show( _
                       My.Resources.DialogNewLabelMsgBox2, vbCrLf, _
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End Try
            End If
        End If

        ' Exposed through DotMatrix as 1 or 0 rather than a Boolean.
        If CheckBox1.Checked = True Then
            _dotMatrix = 1
        Else
            _dotMatrix = 0
        End If

        ' These are shared fields on ReportGridHelper, so the choice takes effect program-wide and
        ' not only for this dialog.
        If BackgroundCB.Checked = True Then
            ReportGridHelper.PrintBackgroundCode = My.Resources.str1
        Else
            ReportGridHelper.PrintBackgroundCode = My.Resources.str0
        End If

        ' If neither placement button is checked, BackgroundLayoutCode keeps its earlier value.
        If BITileRB.Checked = True Then
            ReportGridHelper.BackgroundLayoutCode = My.Resources.str1
        ElseIf BIStretchRB.Checked Then
            ReportGridHelper.BackgroundLayoutCode = My.Resources.str0
        End If
        rectArr = Nothing

        ' The new label exists only in the main window until saved, so saving is enabled there.
        My.Forms.frmCalrelinMain.SaveTSB.Enabled = True

        _LabelIsNew = True
        If RadioButton6LPI.Checked Then
            ' Line spacing grows by twice _calVal. With _calVal = 10, 6 LPI gives 240 + 20 = 260
            ' and 8 LPI gives 180 + 20 = 200.
            _lineSpacing = 240 + (2 * _calVal)
        Else
            _lineSpacing = 180 + (2 * _calVal)
        End If

        ' For a modal dialog, setting DialogResult already ends ShowDialog. The callers check it
        ' for OK before reading DotMatrix, Background, LineSpacing and RtfText.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel changes none of the dialog's output fields or the main window.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub DialogNewLabel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim option_file As New clsUserOptionsFile
        option_file.ReadOptionsFile()
        Dim defaultform As String = option_file.DefaultForm

        ' The combo is filled from the form list with the user's default form from the options
        ' file passed in.
        ReportGridHelper.FillComboBox(ComboNewForm, 0, defaultform)


    End Sub

    ''' <summary>
    ''' The same both-names-present rule is repeated on each field's Leave and on selection change,
    ''' so OK is enabled only when neither name is blank.
    ''' </summary>
    Private Sub TextBoxLabelName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxLabelName.Leave
        If Trim(TextBoxLabelName.Text) = String.Empty Or Trim(ComboNewForm.Text) = String.Empty Then

            OK_Button.Enabled = False
        Else
            OK_Button.Enabled = True

        End If

    End Sub

    Private Sub ComboNewForm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboNewForm.Leave
        If Trim(ComboNewForm.Text) = String.Empty Or Trim(TextBoxLabelName.Text) = String.Empty Then
            OK_Button.Enabled = False

        Else
            OK_Button.Enabled = True

        End If

    End Sub
    Private Sub ComboNewForm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboNewForm.SelectedValueChanged


        If Trim(ComboNewForm.Text) = String.Empty Or Trim(TextBoxLabelName.Text) = String.Empty Then
            OK_Button.Enabled = False

        Else
            OK_Button.Enabled = True
        End If

    End Sub
    Private Sub ComboNewForm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboNewForm.SelectedIndexChanged


        ' This stores the untrimmed text. OK_Button_Click later overwrites CurrentForm with the
        ' trimmed value.
        CurrentForm = ComboNewForm.Text
    End Sub
    Private Sub TextBoxLabelName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxLabelName.KeyPress

        ' Each typed lowercase character is suppressed and sent again as uppercase, so names
        ' entered by keyboard end up in capitals. The resent key raises KeyPress again, but it is
        ' no longer lowercase, so there is no loop.
        If Char.IsLower(e.KeyChar) Then
            e.Handled = True
            SendKeys.Send(Char.ToUpper(e.KeyChar))

        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The dot-matrix options are shown only while dot-matrix printing is selected.
        GroupBox1.Visible = CheckBox1.Checked


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        With OpenFileDialogRTF
            .Filter = My.Resources.NewLabelDialogBox4
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The whole RTF file is kept as raw text in ReadRtf. It is applied only when OK
                ' succeeds, so choosing a file and then cancelling changes nothing.
                ReadRtf = My.Computer.FileSystem.ReadAllText(.FileName)
                Label4.Text = .FileName
                Label4.Visible = True

            End If
        End With

    End Sub

    Private Sub BackgroundBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundBTN.Click
        Dim OFD As New OpenFileDialog
        OFD.InitialDirectory = ReportGridHelper.GraphicFilesPath
        OFD.Filter = My.Resources.NewLabelDialogBox5
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then

            BackgroundTB.Text = OFD.FileName
        End If
        ' The dialog is created per click, so it is disposed here instead of being kept as a
        ' field.
        OFD.Dispose()
    End Sub

    Private Sub BackgroundTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundTB.TextChanged
        ' The placement group appears only while a background path is entered. When it is empty,
        ' neither placement option is shown for the user to change.
        If Trim(BackgroundTB.Text) <> String.Empty Then
            BIGroupBox.Visible = True
        Else
            BIGroupBox.Visible = False

        End If
    End Sub

 
End Class
