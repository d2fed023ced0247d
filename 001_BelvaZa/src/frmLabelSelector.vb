' Lets the user pick a stored label from ComboBox1 and preview it, or, when the caller sets
' SaveLabel, type a name and description for the label being saved. The caller fills properties
' such as SaveLabel, CurrentLabel, CurrentForm, RtfText and the FTable/FCode values before showing
' the form, and Load chooses one of the two layouts from them. A selection change reads the label
' through clsCareLabel and its form through clsCareForm, copies their values into the fields and
' sizes the preview. Edits set ContentsChanged. Saving goes through ResaveLabel, either directly
' or through SaveAndReloadCombo while CopyPending is set. On closing, unless Tag equals FF109, the
' label may be saved and, unless CalledByRoutine equals FF137, its contents are pushed into
' frmCalrelinMain.
Imports Microsoft.Win32
Imports App.Reporting
Public Class frmLabelSelector
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled through CallingRoutine; FormClosing compares it with FF137 to decide whether the
    ''' chosen label is laid out on frmCalrelinMain.
    ''' </summary>
    Dim CalledByRoutine As String = String.Empty
    ''' <summary>
    ''' Set by the description, name, background and layout handlers, and cleared after each load or
    ''' save; it decides whether the unsaved-changes prompt appears on a selection change or on
    ''' closing.
    ''' </summary>
    Dim ContentsChanged As Boolean
    ''' <summary>
    ''' Set only by Copy; while it is set, a save goes through SaveAndReloadCombo instead of
    ''' straight to ResaveLabel.
    ''' </summary>
    Dim CopyPending As Boolean
    ''' <summary>
    ''' The label body as RTF; ResaveLabel stores it, a selection change replaces it with the stored
    ''' label's text, and FormClosing shows it in frmCalrelinMain.
    ''' </summary>
    Public Property RtfText() As String
        Get
            Return mvarrtftext
        End Get
        Set(ByVal Value As String)
            mvarrtftext = Value
        End Set
    End Property
    ''' <summary>
    ''' The Object value is converted to String when stored, so the FF137 check in FormClosing
    ''' compares its string form.
    ''' </summary>
    Public WriteOnly Property CallingRoutine() As Object
        Set(ByVal Value As Object)
            CalledByRoutine = Value
        End Set
    End Property

    ''' <summary>
    ''' True puts the form in naming mode: Load shows the name text box, and
    ''' ComboBox1_SelectedIndexChanged does nothing except clear ContentsChanged.
    ''' </summary>
    Public Property SaveLabel() As Boolean
        Get
            Return mvarSaveLabel
        End Get
        Set(ByVal Value As Boolean)
            mvarSaveLabel = Value
        End Set
    End Property

    ''' <summary>
    ''' Load uses this name to decide whether the label already exists; selection, deletion and
    ''' closing overwrite it.
    ''' </summary>
    Public Property CurrentLabel() As String
        Get
            Return mvarCurrentLabel
        End Get
        Set(ByVal Value As String)
            mvarCurrentLabel = Value
        End Set
    End Property

    Public Property CurrentForm() As String
        Get
            Return mvarCurrentForm
        End Get
        Set(ByVal Value As String)
            mvarCurrentForm = Value
        End Set
    End Property

    ''' <summary>
    ''' Set in Load only: True when CurrentLabel is a real name that is not among the ComboBox1
    ''' items.
    ''' </summary>
    Public Property IsLabelNew() As Boolean
        Get
            Return mvarIsLabelNew
        End Get
        Set(ByVal Value As Boolean)
            mvarIsLabelNew = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored with the label; a value of 0 gives the preview panel a lime background, any other
    ''' value royal blue.
    ''' </summary>
    Public Property DotMatrix() As Integer
        Get
            Return mvarDotMatrix
        End Get
        Set(ByVal Value As Integer)
            mvarDotMatrix = Value
        End Set
    End Property

    ''' <summary>
    ''' Path of the background image, kept equal to the trimmed BackgroundTB text by
    ''' BackgroundTB_TextChanged.
    ''' </summary>
    Public Property Background() As String
        Get
            Return mvarbackground
        End Get
        Set(ByVal Value As String)
            mvarbackground = Value
        End Set
    End Property

    ''' <summary>
    ''' Load sets this to FF097 or FF098 to match the label it reads.
    ''' </summary>
    Public Property PrintBackground() As String
        Get
            Return mvarPrintBackground
        End Get
        Set(ByVal Value As String)
            mvarPrintBackground = Value
        End Set
    End Property

    ''' <summary>
    ''' Only ResaveLabel writes the field, and it writes True.
    ''' </summary>
    Public ReadOnly Property ChangesSaved() As Boolean
        Get
            Return mvarChangesSaved
        End Get
    End Property
    ''' <summary>
    ''' Registered in New; when the user changes window settings, the form takes the current icon
    ''' title font again.
    ''' </summary>
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As UserPreferenceChangedEventArgs)
        If e.Category = UserPreferenceCategory.Window Then
            'font is likely different
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub
    ''' <summary>
    ''' Passed to ReportGridHelper.ComputePrintAreas whenever print areas are worked out, both for
    ''' the preview and on closing.
    ''' </summary>
    Public WriteOnly Property CalVal() As Integer

        Set(ByVal value As Integer)
            mvarcalval = value
        End Set
    End Property

    ''' <summary>
    ''' FTable1 to FTable3 are passed through AdjFTable with their own index before saving, while
    ''' the FCode values are stored unchanged.
    ''' </summary>
    Public Property FTable1() As String
        Get
            Return mvarftable1
        End Get
        Set(ByVal value As String)
            mvarftable1 = value
        End Set
    End Property


    Public Property FTable2() As String
        Get
            Return mvarftable2
        End Get
        Set(ByVal value As String)
            mvarftable2 = value
        End Set
    End Property

    Public Property FTable3() As String
        Get
            Return mvarftable3
        End Get
        Set(ByVal value As String)
            mvarftable3 = value
        End Set
    End Property


    Public Property FCode1() As String
        Get
            Return mvarfcode1
        End Get
        Set(ByVal value As String)
            mvarfcode1 = value
        End Set
    End Property

    Public Property FCode2() As String
        Get
            Return mvarfcode2
        End Get
        Set(ByVal value As String)
            mvarfcode2 = value
        End Set
    End Property

    Public Property FCode3() As String
        Get
            Return mvarfcode3
        End Get
        Set(ByVal value As String)
            mvarfcode3 = value
        End Set
    End Property

    Public Property FFLineSpacing() As String
        Get
            Return mvarffLineSpacing
        End Get
        Set(ByVal value As String)
            mvarffLineSpacing = value
        End Set
    End Property
    Dim mvarcalval As Integer
    Dim mvarSaveLabel As Boolean
    Dim mvarCurrentLabel As String
    Dim mvarCurrentForm As String
    Dim mvarIsLabelNew As Boolean
    Dim mvarDotMatrix As Integer
    Dim mvarbackground As String = String.Empty
    Dim mvarPrintBackground As String
    Dim mvarChangesSaved As Boolean
    Dim mvarftable1 As String
    Dim mvarftable2 As String
    Dim mvarftable3 As String
    Dim mvarfcode1 As String
    Dim mvarfcode2 As String
    Dim mvarfcode3 As String
    Dim mvarrtftext As String
    ''' <summary>
    ''' A label saved before any other label has been selected gets this FF098 default for its line
    ''' spacing.
    ''' </summary>
    Dim mvarffLineSpacing As String = FF098

    ''' <summary>
    ''' Nests PreviewRTB inside PreviewPB inside PanelPreview, so the margin offsets set later are
    ''' relative to the panel and the picture box.
    ''' </summary>
    Public Sub New()
        Dim UserValues As New clsUserOptionsFile
        ' This call is required by the designer.
        InitializeComponent()
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = SystemFonts.IconTitleFont
        PreviewPB.BackColor = Color.AntiqueWhite
        PanelPreview.Controls.Add(PreviewPB)
        PreviewPB.Controls.Add(PreviewRTB)
        UserValues.ReadOptionsFile()
        ' Tag starts as FF109, the same value ButtonCancel sets, so closing the window any way
        ' other than ButtonOK skips the save logic in FormClosing.
        Me.Tag = FF109
    End Sub

    Private Sub frmLabelSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim licensing As New clsSentinelKeysLicense
        If Not ReportGridHelper.IsLoaded Then
            NativeMethods.RunChecks()
            NativeMethods.VerifyLicense(0)
        End If
        If ReportGridHelper.IsPrinting Then
            Dim ResponseMSG As MsgBoxResult
            ResponseMSG = MsgBox(gv.DemoMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Demo Version")
        End If
        Me.HelpProvider1.HelpNamespace = ReportGridHelper.HelpFilePath
        ' A caller that asks to save without giving a name gets the empty name text box instead of
        ' the list.
        If CurrentLabel Is Nothing And SaveLabel Then
            ComboBox1.Visible = False
            TextBoxNewLabel.Visible = True
        End If
        If SaveLabel Then
            Dim I As Integer
            Dim LabelSelected As Boolean
            ' And evaluates both sides. A label name of Nothing compares equal to String.Empty in
            ' Visual Basic, so a missing name gives False here.
            LabelSelected = (CurrentLabel <> String.Empty) And (CurrentLabel <> FF103)
            GroupBox2.Visible = False
            ' 250 pixels hides the preview group in naming mode; selection mode uses 640.
            Me.Height = 250
            ' ButtonOK.Text set to FF104 is what ButtonOK_Click and FormClosing test to recognise
            ' naming mode.
            ButtonOK.Text = FF104 : ButtonOK.Tag = FF108
            ButtonCancel.Text = FF102 : ButtonCancel.Tag = FF109
            TextBoxNewLabel.Text = CurrentLabel
            Dim FP As clsCareForm
            If LabelSelected Then
                ' Assumes the label is new until the list is filled and searched. For example,
                ' CurrentLabel "A" with items "A" and "B" clears it at index 0.
                IsLabelNew = True
                ReportGridHelper.FillComboBox(ComboBox1, 1, CurrentLabel)
                If ComboBox1.Items.Count > 0 Then
                    For I = 0 To ComboBox1.Items.Count - 1
                        If ComboBox1.Items(I).ToString = CurrentLabel Then
                            IsLabelNew = False
                            Exit For
                        End If
                    Next
                End If
            End If

            ' An existing label is read from storage; otherwise the values the caller passed in
            ' are shown.
            If LabelSelected And Not IsLabelNew Then
                Dim Lbl As New clsCareLabel
                Lbl.ReadLabel(CurrentLabel)
                LabelFormName.Text = CurrentForm
                Lbl.ReadLabel(CurrentLabel)
                TextBoxDescription.Text = Lbl.LabelDescr
                LabelDescription.Text = Lbl.LabelDescr
                ' The print-background flag is kept in three places at once: the check box,
                ' ReportGridHelper.PrintBackgroundCode and this form's field.
                If Lbl.PrintBackground = FF097 Then
                    Me.BackgroundPrintCB.Checked = True
                    ReportGridHelper.PrintBackgroundCode = FF097
                    mvarPrintBackground = FF097
                Else
                    Me.BackgroundPrintCB.Checked = False
                    ReportGridHelper.PrintBackgroundCode = FF098
                    mvarPrintBackground = FF098
                End If

                BackgroundTB.Text = Lbl.Background
                ' FF097 means tile; any other stored value, including none, selects stretch.
                If Lbl.ImageProcess = FF097 Then
                    BITileRB.Checked = True
                Else
                    BIStretchRB.Checked = True
                End If
            Else
                LabelDescription.Text = String.Empty
                BackgroundTB.Text = Background
                ' The form's own background layout chooses the radio when there is no stored label
                ' to read.
                If Me.BackgroundImageLayout = ImageLayout.Tile Then
                    Me.BITileRB.Checked = True
                Else
                    Me.BIStretchRB.Checked = True
                End If
            End If

            FP = New clsCareForm
            ' Width and height are converted from the form's units into
            ' ReportGridHelper.PrintUnits and formatted with FF092 before display.
            FP.ReadForm(CurrentForm)
            LabelFormWidth.Text = Format(ReportGridHelper.ConvertUnits(FP.Units, ReportGridHelper.PrintUnits, FP.LabelWidth), FF092)
            LabelFormHeight.Text = Format(ReportGridHelper.ConvertUnits(FP.Units, ReportGridHelper.PrintUnits, FP.LabelHeight), FF092)
            ' This replaces the CurrentForm text set earlier with the name that clsCareForm read.
            LabelFormName.Text = FP.FlName

            ComboBox1.Visible = False
            TextBoxNewLabel.Visible = True
            TextBoxDescription.Visible = True
            LabelDescription.Visible = False

        Else
            'user selecting new label
            Me.Height = 640
            ContentsChanged = False
            ReportGridHelper.FillComboBox(ComboBox1, 1, CurrentLabel)
            ComboBox1.Text = CurrentLabel
            GroupBox2.Visible = True
            ComboBox1.Visible = True
            TextBoxNewLabel.Visible = False
        End If
        ' Filling the text boxes above fired their TextChanged handlers, so the flag is cleared
        ' last to start with no pending edits.
        ContentsChanged = False
    End Sub


    ''' <summary>
    ''' Shared by the toolbar button and the menu item. Casting to MenuItem is tried first, and when
    ''' it fails the sender is read as a ToolStripItem. Only a sender whose Tag equals FF108 saves,
    ''' and only when a form name other than FF103 is set.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        Dim itemTag As String = FF105
        Try
            itemTag = CType(sender, MenuItem).Tag
        Catch ex As InvalidCastException
            itemTag = CType(sender, ToolStripItem).Tag
        End Try
        If itemTag = FF108 Then
            If LabelFormName.Text = String.Empty Or LabelFormName.Text = FF103 Then
                MessageBox.Show(FF110, FF087, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Without a pending copy, the label is saved at once under the current name.
            If Not CopyPending Then
                ResaveLabel()
                Exit Sub
            End If
            Call SaveAndReloadCombo()
            CopyPending = False
        End If
    End Sub

    ''' <summary>
    ''' Saves only when the typed name is not already in the list, so copying onto an existing name
    ''' writes nothing. It then refills the list and returns to list mode with the copy flag and
    ''' change flag cleared.
    ''' </summary>
    Private Sub SaveAndReloadCombo()
        If Not LabelInList() Then
            ResaveLabel()
        End If
        ComboBox1.Items.Clear()
        ReportGridHelper.FillComboBox(ComboBox1, 1, CurrentLabel)
        TextBoxNewLabel.Text = String.Empty
        TextBoxNewLabel.Visible = False
        ComboBox1.Visible = True
        CopyPending = False
        ContentsChanged = False
    End Sub

    ''' <summary>
    ''' Compares each ComboBox1 item exactly with the name text box; an empty list gives False.
    ''' </summary>
    Private Function LabelInList() As Boolean
        Dim Found As Boolean
        For Each Item As Object In ComboBox1.Items
            If Item = TextBoxNewLabel.Text Then
                Found = True
                Exit For
            End If
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Builds a clsCareLabel from the controls and the properties, then updates it or adds it under
    ''' saveName. Marks the changes as saved and always returns True.
    ''' </summary>
    Private Function ResaveLabel() As Boolean
        Dim saveName As String
        Dim Lbl As New clsCareLabel
        Lbl.LabelDescr = TextBoxDescription.Text
        Lbl.RTF_Text = RtfText
        Lbl.LabelForm = LabelFormName.Text
        Lbl.DotMatrix = DotMatrix
        Lbl.FTable1 = AdjFTable(FTable1, 1)
        Lbl.FCode1 = FCode1
        Lbl.FTable2 = AdjFTable(FTable2, 2)
        Lbl.FCode2 = FCode2
        Lbl.FTable3 = AdjFTable(FTable3, 3)
        Lbl.FCode3 = FCode3
        Lbl.Background = Background
        If Me.BackgroundPrintCB.Checked = True Then
            Lbl.PrintBackground = FF097
        Else
            Lbl.PrintBackground = FF098
        End If
        ' When neither radio is checked, ImageProcess is left unset.
        If Me.BITileRB.Checked Then
            Lbl.ImageProcess = FF097
        ElseIf Me.BIStretchRB.Checked Then
            Lbl.ImageProcess = FF100
        End If
        Lbl.FFLineSpacing = FFLineSpacing
        ' In list mode the name comes from CurrentLabel; otherwise the typed name is used. Both
        ' are trimmed.
        If ComboBox1.Visible = True Then
            saveName = Trim(CurrentLabel)
        Else
            saveName = Trim(TextBoxNewLabel.Text)
        End If
        ' The branch is chosen by TextBoxNewLabel.Text, not by saveName.
        ' ComboBox1_SelectedIndexChanged copies CurrentLabel, the label whose fields are shown, into
        ' TextBoxNewLabel so that this check sees that name.
        If LabelInList() Then
            Lbl.UpdateLabel(saveName)
        Else
            Lbl.SaveNewLabel(saveName)
        End If
        Lbl = Nothing
        ContentsChanged = False
        mvarChangesSaved = True
        Return True
    End Function

    ''' <summary>
    ''' Every occurrence of "TABLE1" in the name is replaced with "TABLE" followed by TabNo - 1
    ''' formatted with FF098. For TabNo 1 the number formatted is 0. Nothing comes back as Nothing.
    ''' </summary>
    Private Shared Function AdjFTable(ByVal FTableName As String, ByVal TabNo As Integer) As String
        Dim P As String
        P = FTableName
        Dim NewTabEntry As String
        If P IsNot Nothing Then
            NewTabEntry = "TABLE" & Format(TabNo - 1, FF098)
            P = P.Replace("TABLE1", NewTabEntry)
        End If
        AdjFTable = P
    End Function
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim panelLocation As System.Drawing.Point
        Dim ErrorOccurred(3) As String
        Dim NewFP As New clsCareForm
        Dim LabelDefn As New clsCareLabel
        Dim g As Graphics = Me.CreateGraphics
        ' In naming mode the list is hidden and selection changes only reach the last line.
        If Not SaveLabel Then
            CopyPending = False
            ' ComboBox1 is visible here, so ResaveLabel saves under CurrentLabel, which is still
            ' the label shown before this selection.
            If ContentsChanged Then
                TextBoxNewLabel.Text = CurrentLabel
                Dim ResponseMSG As MsgBoxResult
                ResponseMSG = MsgBox(LocalizedResources.ChangesNotSaved, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Changes Not Saved")
                If ResponseMSG = MsgBoxResult.Yes Then
                    ResaveLabel()
                End If
            End If
            ' Setting the name text box fires its TextChanged handler; the flag this sets is
            ' cleared on the last line.
            TextBoxNewLabel.Text = ComboBox1.Text
            LabelDefn.ReadLabel(ComboBox1.Text)
            ' An empty LabelName means nothing was read, and the fields keep the previous label's
            ' values.
            If LabelDefn.LabelName <> String.Empty Then
                RtfText = LabelDefn.RTF_Text
                TextBoxDescription.Text = LabelDefn.LabelDescr
                LabelDescription.Text = LabelDefn.LabelDescr
                LabelFormName.Text = LabelDefn.LabelForm
                CurrentLabel = LabelDefn.LabelName
                CurrentForm = LabelDefn.LabelForm
                DotMatrix = LabelDefn.DotMatrix
                FTable1 = LabelDefn.FTable1
                FTable2 = LabelDefn.FTable2
                FTable3 = LabelDefn.FTable3
                FCode1 = LabelDefn.FCode1
                FCode2 = LabelDefn.FCode2
                FCode3 = LabelDefn.FCode3
                ' Setting BackgroundTB first updates the Background property through its
                ' TextChanged handler, and the image load below reads that property.
                BackgroundTB.Text = LabelDefn.Background
                FFLineSpacing = LabelDefn.FFLineSpacing
                PanelPreview.Visible = False 'ensures preview correct 
                If LabelDefn.DotMatrix = 0 Then
                    PanelPreview.BackColor = Color.Lime
                Else
                    PanelPreview.BackColor = Color.RoyalBlue
                End If
                If LabelDefn.PrintBackground = FF098 Then
                    Me.BackgroundPrintCB.Checked = False
                Else
                    Me.BackgroundPrintCB.Checked = True

                End If
                Dim Bounds(2) As Rectangle

                Try
                    If LabelDefn.ImageProcess = FF097 Then
                        BITileRB.Checked = True
                    Else
                        BIStretchRB.Checked = True
                    End If
                    ' A missing or unreadable path clears the preview image instead of stopping
                    ' the selection.
                    PreviewPB.BackgroundImage = System.Drawing.Image.FromFile(Background)
                Catch ex As Exception
                    'sometimes the background is not set but it is not important
                    PreviewPB.BackgroundImage = Nothing
                End Try
                Try
                    'Get Form printing specification
                    NewFP.ReadForm(LabelFormName.Text)
                    ' When no form definition is found, the handler leaves after the message. The
                    ' size labels and the final ContentsChanged reset are skipped.
                    If String.Compare(NewFP.FlName, String.Empty, False) = 0 Then
                        Dim LabelSB As New System.Text.StringBuilder
                        LabelSB.Append(FF106)
                        LabelSB.Append(LabelFormName.Text)
                        LabelSB.Append(FF099)
                        MsgBox(LabelSB.ToString, MsgBoxStyle.Exclamation, FF085)
                        Exit Sub
                    End If

                    'need to check label fits on form
                    Bounds = ReportGridHelper.ComputePrintAreas(g, NewFP, mvarcalval)
                    ' The inline preview is kept to 288 pixels on each side; a larger first print
                    ' area hides it and offers PreviewBTN for a printed preview.
                    If (Bounds(0).Height > 288 Or Bounds(0).Width > 288) Then
                        PanelPreview.Visible = False
                        PreviewRTB.Visible = False
                        PreviewLBL.Visible = True
                        PreviewBTN.Visible = True
                    Else
                        PreviewLBL.Visible = False
                        PreviewBTN.Visible = False
                        PanelPreview.Visible = True
                        PreviewRTB.Visible = True
                        Call ReportGridHelper.LayoutPanels(Bounds, PanelPreview, PreviewRTB, PreviewPB)
                        PreviewRTB.Rtf = LabelDefn.RTF_Text
                        ' The margin from ToInches is multiplied by the screen DPI to get
                        ' pixels. For example, 0.25 at 96 DPI gives a 24 pixel offset.
                        PreviewPB.Left = ReportGridHelper.ToInches(NewFP.Units, NewFP.LabelLeftMargin) * g.DpiX
                        PreviewRTB.Left = 0
                        PreviewPB.Top = ReportGridHelper.ToInches(NewFP.Units, NewFP.LabelTopMargin) * g.DpiY
                        PreviewRTB.Top = 0
                        ' Centres the panel in GroupBox2. The / gives a Double that is rounded to
                        ' even when stored, so widths 401 and 300 give 50.5, which becomes 50.
                        panelLocation.X = (GroupBox2.Width - PanelPreview.Width) / 2 : panelLocation.Y = PanelPreview.Top
                        PanelPreview.Location = panelLocation
                        PreviewRTB.Invalidate()
                    End If


                Catch ex As Exception
                    'Error so don't save label
                    ErrorOccurred(0) = "1"
                Finally
                    Bounds = Nothing

                End Try
                ' These lines run even when the layout above failed, using whatever the form read
                ' gave.
                LabelFormWidth.Text = Format(ReportGridHelper.ConvertUnits(NewFP.Units, ReportGridHelper.PrintUnits, NewFP.LabelWidth), FF092)
                LabelFormHeight.Text = Format(ReportGridHelper.ConvertUnits(NewFP.Units, ReportGridHelper.PrintUnits, NewFP.LabelHeight), FF092)
            End If

        End If
        ContentsChanged = False
    End Sub

    Private Sub LabelFormName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelFormName.TextChanged
        ButtonCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps both buttons 70 pixels above the form's bottom edge; a height of 250 puts them at 180.
    ''' </summary>
    Private Sub frmLabelSelector_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If SaveLabel Then
            ButtonCancel.Top = Me.Height - 70
            ButtonOK.Top = ButtonCancel.Top
        Else
            ButtonCancel.Top = Me.Height - 70
            ButtonOK.Top = ButtonCancel.Top
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, removes the label named in ComboBox1, sets the selection to FF103,
    ''' refills the list and clears the shown details and preview.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, DeleteToolStripMenuItem.Click
        Dim Lbl As New clsCareLabel
        Dim ResponseMSG As MsgBoxResult
        ResponseMSG = MsgBox(LabelReally, MsgBoxStyle.YesNo + MsgBoxStyle.Question, BlankString)
        If ResponseMSG = MsgBoxResult.Yes Then
            Lbl.DeleteLabel(ComboBox1.Text)
            CurrentLabel = FF103
            ReportGridHelper.FillComboBox(ComboBox1, 1, CurrentLabel)
            ComboBox1.Text = CurrentLabel
            TextBoxDescription.Text = String.Empty
            LabelFormName.Text = String.Empty
            LabelFormHeight.Text = String.Empty
            LabelFormWidth.Text = String.Empty
            PanelPreview.Visible = False
            ContentsChanged = False
        End If
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click, CopyToolStripMenuItem.Click
        ' Copy needs a real label selected. It switches to name entry, and CopyPending routes
        ' the next save through SaveAndReloadCombo.
        If ComboBox1.Text <> FF103 And ComboBox1.Text <> String.Empty Then
            ' The FF101 text is selected after focusing, so the first key typed replaces it.
            TextBoxNewLabel.Text = FF101
            ComboBox1.Visible = False
            TextBoxNewLabel.Visible = True
            TextBoxNewLabel.Focus()
            TextBoxNewLabel.SelectAll()
            CopyPending = True
        End If

    End Sub
    ''' <summary>
    ''' A lowercase letter is swallowed and sent again as uppercase, so typed label names come out
    ''' in capitals.
    ''' </summary>
    Private Sub TextBoxNewLabel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxNewLabel.KeyPress
        If Char.IsLower(e.KeyChar) = True Then
            e.Handled = True
            SendKeys.Send((Char.ToUpper(e.KeyChar)))
        End If
    End Sub

    ''' <summary>
    ''' In naming mode an empty name stops the close. Otherwise Tag becomes "OK", and FormClosing
    ''' compares that with FF109.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        'User has selected new Label
        If TextBoxNewLabel.Visible And Trim(TextBoxNewLabel.Text) = String.Empty And ButtonOK.Text = FF104 Then MsgBox(EnterLabelName, MsgBoxStyle.Exclamation, NoLabelEntered) : Exit Sub

        Me.Tag = "OK"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tag FF109 makes FormClosing skip both saving and updating the main form.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click, ExitToolStripMenuItem.Click
        Me.Tag = FF109
        Me.Close()
    End Sub

    Private Sub TextBoxDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDescription.TextChanged
        ContentsChanged = True
    End Sub

    Private Sub TextBoxNewLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNewLabel.TextChanged
        ContentsChanged = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmSplashScreen1.ShowDialog()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click, HelpToolStripButton.Click
        ' Opens topic "1800" of the help file the form's HelpProvider also uses.
        Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, "1800")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim openDialog As New OpenFileDialog
        openDialog.InitialDirectory = ReportGridHelper.GraphicFilesPath
        openDialog.Filter = FF042
        ' A chosen file replaces the path, which fires BackgroundTB_TextChanged and updates
        ' Background.
        If openDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            BackgroundTB.Text = openDialog.FileName
        End If
        ' This runs even when the file dialog was cancelled, reloading the image from whatever
        ' text is in the box. The layout follows ReportGridHelper.BackgroundLayoutCode, which
        ' BIStretchRB_CheckedChanged sets.
        Try
            Select Case ReportGridHelper.BackgroundLayoutCode
                Case FF097 ' Tiled
                    PreviewPB.BackgroundImageLayout = ImageLayout.Tile
                Case Else
                    PreviewPB.BackgroundImageLayout = ImageLayout.Stretch
            End Select
            PreviewPB.BackgroundImage = System.Drawing.Image.FromFile(BackgroundTB.Text)
        Catch ex As Exception
            PreviewPB.BackgroundImage = Nothing
        End Try
        openDialog.Dispose()
    End Sub

    ''' <summary>
    ''' GroupBox3 is shown only while the trimmed path is not empty.
    ''' </summary>
    Private Sub BackgroundTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundTB.TextChanged
        Background = Trim(BackgroundTB.Text)
        If Background <> String.Empty Then
            GroupBox3.Visible = True
        Else
            GroupBox3.Visible = False
        End If
        ContentsChanged = True
    End Sub
    ''' <summary>
    ''' Prints the selected label once, through a temporary merge file named "Preview" that holds
    ''' one line of empty values. The file is deleted first to clear any leftover and deleted again
    ''' after printing with the shared printer settings.
    ''' </summary>
    Private Sub PreviewBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewBTN.Click
        'Print out to a merge file so user does not see merge file
        Dim Merge1 As New MergeFile
        Dim TempName As String = "Preview"
        Dim PrintValues(10) As String
        Dim PrintRtn As New clsPrintingRoutines
        Merge1.Name = TempName
        Merge1.DeleteMergeFile(TempName, ReportGridHelper.DataRootPath)
        Merge1.SaveNewMergeFileBase(ReportGridHelper.DataRootPath)
        Merge1.Qty = 1
        ' Slots 0 to 9 are filled; slot 10 of the eleven-element array stays Nothing.
        For I As Integer = 0 To 9
            PrintValues(I) = String.Empty
        Next
        Merge1.SaveNewMergefileLine(PrintValues, 0, ReportGridHelper.DataRootPath)
        PrintRtn.CurrentLabel = ComboBox1.Text
        PrintRtn.MergeName = "Preview"

        Using PD1 As Drawing.Printing.PrintDocument = New Drawing.Printing.PrintDocument
            PD1.PrinterSettings = ReportGridHelper.PrinterDialog.PrinterSettings
            PrintRtn.PrintRichTextContents(Merge1.Qty, True, PD1)
        End Using

        Merge1.DeleteMergeFile("Preview", ReportGridHelper.DataRootPath)
        Merge1 = Nothing
        PrintRtn = Nothing
    End Sub


    ''' <summary>
    ''' Skipped when Tag equals FF109. In list mode with edits the user is asked; without edits the
    ''' answer is taken as Cancel. Naming mode always counts as Yes. For example, OK in list mode
    ''' after only selecting a label saves nothing and leaves frmCalrelinMain unchanged.
    ''' </summary>
    Private Sub frmLabelSelector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ResponseMSG As MsgBoxResult = MsgBoxResult.Yes
        If Me.Tag <> FF109 Then
            If ContentsChanged And String.Compare(ButtonOK.Text, FF104, False) <> 0 Then
                ResponseMSG = MsgBox(LocalizedResources.ChangesNotSaved, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Changes Not Saved")
            Else
                ResponseMSG = MsgBoxResult.Cancel
            End If
            If ButtonOK.Text = FF104 Then ResponseMSG = MsgBoxResult.Yes
            If ResponseMSG = MsgBoxResult.Yes Then
                ' A pending copy is saved under the typed name through SaveAndReloadCombo;
                ' otherwise the shown label is resaved.
                If Not CopyPending Then
                    ResaveLabel()
                Else
                    Call SaveAndReloadCombo()
                    CopyPending = False
                End If
                'Security issue make sure user is going to pass value back
                If CalledByRoutine <> FF137 Then
                    Dim Bounds(2) As Rectangle
                    Dim NewFP As New clsCareForm

                    Try
                        NewFP.ReadForm(LabelFormName.Text)
                        ' Failures in reading the form or laying out frmCalrelinMain are ignored,
                        ' and the label name and RTF are still passed back below.
                        Bounds = ReportGridHelper.ComputePrintAreas(Me.CreateGraphics, NewFP, mvarcalval)
                        Call ReportGridHelper.LayoutPanels(Bounds, frmCalrelinMain.LabelFormPanel, frmCalrelinMain.LabelContentsRTB, frmCalrelinMain.WriteLabelPB)
                        frmCalrelinMain.LabelContentsRTB.Rtf = RtfText
                    Catch ex As Exception
                        'either user has canceled form or error occurred
                        'either way there is nothing to display
                    End Try
                    ' A typed name is taken as it is; a list choice is read again so the main form
                    ' shows the stored RTF for that label.
                    If TextBoxNewLabel.Visible() Then
                        CurrentLabel = TextBoxNewLabel.Text
                    Else
                        Dim LabelDefn As New clsCareLabel
                        LabelDefn.ReadLabel(ComboBox1.Text)
                        CurrentLabel = ComboBox1.Text
                        RtfText = LabelDefn.RTF_Text
                        frmCalrelinMain.LabelContentsRTB.Rtf = RtfText
                    End If

                    CurrentForm = LabelFormName.Text
                    ComboBox1.Items.Clear()
                    frmCalrelinMain.LabelFormPanel.Visible = True
                    frmCalrelinMain.AdjLinSpMI.Enabled = True
                    ' The check box decides the shared print-background code that is used after
                    ' the form closes.
                    If BackgroundPrintCB.Checked = True Then
                        ReportGridHelper.PrintBackgroundCode = FF097
                    Else
                        ReportGridHelper.PrintBackgroundCode = FF098
                    End If
                End If
                ContentsChanged = False
            End If
        End If
        ' Cleared on every close, whatever Tag holds.
        ReportGridHelper.PreviewKeyPressed = False
    End Sub

    ''' <summary>
    ''' Handles both radios and chooses the case by the radio's Text, not by Checked. CheckedChanged
    ''' fires for the radio being cleared as well as the one being checked, and both set the preview
    ''' layout and ReportGridHelper.BackgroundLayoutCode.
    ''' </summary>
    Private Sub BIStretchRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BIStretchRB.CheckedChanged, BITileRB.CheckedChanged
        Dim rb As RadioButton = sender
        With PreviewPB
            Select Case rb.Text
                Case FF103
                    .BackgroundImageLayout = ImageLayout.Center
                    ReportGridHelper.BackgroundLayoutCode = FF098
                Case "Tile"
                    .BackgroundImageLayout = ImageLayout.Tile
                    ReportGridHelper.BackgroundLayoutCode = FF097
                Case "Stretch"
                    .BackgroundImageLayout = ImageLayout.Stretch
                    ReportGridHelper.BackgroundLayoutCode = FF100
                Case FF101
                    .BackgroundImageLayout = ImageLayout.Zoom
                    ReportGridHelper.BackgroundLayoutCode = FF101
            End Select
        End With

        ' Redraws the text over the new background layout.
        PreviewRTB.Invalidate()
        ContentsChanged = True
    End Sub

    Private Sub PreviewRTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewRTB.TextChanged
    End Sub


    Private Sub PreviewRTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreviewRTB.KeyPress
        ' The preview ignores keystrokes, but a key press still sets ReportGridHelper.PreviewKeyPressed,
        ' which FormClosing clears.
        e.Handled = True
        ReportGridHelper.PreviewKeyPressed = True
    End Sub

    ''' <summary>
    ''' Handling KeyDown as well blocks keys such as Delete that never reach KeyPress, so the
    ''' preview cannot be edited from the keyboard.
    ''' </summary>
    Private Sub PreviewRTB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PreviewRTB.KeyDown
        e.Handled = True
    End Sub

End Class
