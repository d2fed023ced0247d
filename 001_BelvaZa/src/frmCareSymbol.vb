' Lets the user build a strip of up to five care symbols and returns it to the caller as RTF text
' with a line spacing. Selecting a tree node shows the large variant of that symbol in the preview
' and keeps the variant for the checked size in sizedSymbolImage. The add button merges that
' variant into mergedImage and redraws the strip box; the first add also locks the size choice.
' The reset handler, which every size radio button also triggers, clears that state and unlocks
' the sizes. The accept button scales the strip by a factor taken from the main form's care sizes,
' builds mRtfString and mLineSpacing, and closes; the caller opens the form through ShowForm and
' then reads RtfString and LineSpacing.
Imports App.Reporting

Public Class frmCareSymbol
    ''' <summary>
    ''' Number of adds since the last reset, from 0 to 5. It is also the next free index into
    ''' symbolLocations, and only the reset handler sets it back to 0.
    ''' </summary>
    Dim PictureCount As Integer
    ''' <summary>
    ''' The strip built so far, at the checked size. It is Nothing until the first add that has a
    ''' symbol and goes back to Nothing on every reset; Button1_Click scales this image to build the
    ''' RTF.
    ''' </summary>
    Dim mergedImage As Image
    ''' <summary>
    ''' sizedSymbolImage is the checked-size variant of the symbol last selected in the tree.
    ''' </summary>
    Dim sizedSymbolImage As Image
    ''' <summary>
    ''' symbolLocations has one slot per symbol that can be appended, five in all.
    ''' </summary>
    Dim symbolLocations() As String = {"", "", "", "", ""}
    ''' <summary>
    ''' Written only by Button1_Click and only when scaling returns a bitmap, so in every other case
    ''' it keeps its earlier value.
    ''' </summary>
    Dim mRtfString As String
    ''' <summary>
    ''' Set in the same step as mRtfString from the helper's LineSpacing after InsertImage, so when
    ''' the form sets both, they come from the same RTF build.
    ''' </summary>
    Dim mLineSpacing As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Set Default Font
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf Me.SystemEvents_UserPreferenceChanged
        ' Setting the font after InitializeComponent overrides the designer font; the handler
        ' added above keeps it in step with later system changes.
        Me.Font = SystemFonts.IconTitleFont

    End Sub

    ''' <summary>
    ''' Modal, so this returns only after the form has closed; by then any accept has already stored
    ''' RtfString and LineSpacing.
    ''' </summary>
    Public Function ShowForm() As DialogResult
        Return Me.ShowDialog()
    End Function

    ''' <summary>
    ''' Also settable, so a value set by the caller survives a close through Button2, which never
    ''' writes it.
    ''' </summary>
    Public Property RtfString() As String
        Get
            Return mRtfString
        End Get
        Set(ByVal value As String)
            mRtfString = value
        End Set
    End Property

    ''' <summary>
    ''' Subscribed in the constructor to a process-wide event. Only Window category changes reload
    ''' the font, and every other category is ignored.
    ''' </summary>
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, _
     ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)

        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If

    End Sub

    ''' <summary>
    ''' Holds the line spacing from the last successful accept; Integer fields start at 0, so it
    ''' stays 0 unless an accept or the caller sets it.
    ''' </summary>
    Public Property LineSpacing() As Integer
        Get
            Return mLineSpacing
        End Get
        Set(ByVal value As Integer)
            mLineSpacing = value
        End Set
    End Property

    ''' <summary>
    ''' The preview always gets the large variant, which CSPreview stretches to fit. The variant for
    ''' the checked size goes to sizedSymbolImage, and that is what the add handler appends to the
    ''' strip.
    ''' </summary>
    Private Function CareImageSize(ByVal iconL As Image, ByVal iconM As Image, _
                                ByVal iconS As Image) As Image
        ' Lg is tested first, then Med, and the Else branch takes small, which also covers no
        ' button checked. For example, with Med checked, the M resource goes to sizedSymbolImage
        ' while the L resource is still returned for the preview.
        If RadioButtonLg.Checked = True Then
            sizedSymbolImage = iconL
        ElseIf RadioButtonMed.Checked = True Then
            sizedSymbolImage = iconM
        Else 'RadioButtonSmall.Checked = True Then
            sizedSymbolImage = iconS
        End If

        Return iconL
    End Function

    ''' <summary>
    ''' AfterSelect is raised only when the selection changes. After a reset clears
    ''' sizedSymbolImage, a different node must be chosen before an add has a symbol again.
    ''' </summary>
    Private Sub CSTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles CSTree.AfterSelect
        ' Category nodes carry no Tag and Natural Drying has an empty one. VB compares Nothing as
        ' an empty string, so selecting either leaves the preview and sizedSymbolImage as they were.
        If CSTree.SelectedNode.Tag <> String.Empty Then
            ' The preview is cleared first, so a Tag with no matching Case leaves it blank.
            ' sizedSymbolImage is only set inside a matched Case, so it still holds the last matched
            ' symbol.
            CSPreview.Image = Nothing

            ' This table is the only link between a Tag and its images, and the Tag wording need
            ' not match the resource. For example, FGTumbleDryHigh loads the MW70CD set and
            ' FGIronLowMed loads the MW40C_D set, so go by the resource names when changing a
            ' Case.
            Select Case CSTree.SelectedNode.Tag
                ' Every Case passes one symbol's large, medium and small resources in that order.
                ' A new symbol needs a node whose Tag matches a new Case here, with its three
                ' arguments in the same order.
                Case "FGDripDryTL1"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_B_ANY, LocalizedResources.M_B_ANY, _
                                            LocalizedResources.S_B_ANY)

                Case "FGDNTSTL2"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_B_DONT, LocalizedResources.M_B_DONT, _
                                            LocalizedResources.S_B_DONT)

                Case "FGNoBleach"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_B_NONCHL, LocalizedResources.M_B_NONCHL, _
                                            LocalizedResources.S_B_NONCHL)

                Case "FGDoNotDrip"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_DONOT, LocalizedResources.M_DR_DONOT, _
                                            LocalizedResources.S_DR_DONOT)

                Case "FGDoNotDry"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_DRPSH, LocalizedResources.M_DR_DRPSH, _
                                            LocalizedResources.S_DR_DRPSH)

                Case "FGFlatDry"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_FLAT, LocalizedResources.M_DR_FLAT, _
                                            LocalizedResources.S_DR_FLAT)

                Case "FGFlatDryDrain"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_FLATS, LocalizedResources.M_DR_FLATS, _
                                            LocalizedResources.S_DR_FLATS)

                Case "FGFlatShadeLine"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_L_SH, LocalizedResources.M_DR_L_SH, _
                                            LocalizedResources.S_DR_L_SH)

                Case "FGDripDrySplash"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_LINE, LocalizedResources.M_DR_LINE, _
                                            LocalizedResources.S_DR_LINE)

                Case "FGLineDrySplash"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DR_SHADE, LocalizedResources.M_DR_SHADE, _
                                            LocalizedResources.S_DR_SHADE)

                Case "FGDripDryStandNone"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DRY_DRIP, LocalizedResources.M_DRY_DRIP, _
                                            LocalizedResources.S_DRY_DRIP)

                Case "FGNoTumbleDryHeat"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_HNDW, LocalizedResources.M_HNDW, _
                                            LocalizedResources.S_HNDW)

                Case "FGDripDry2"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_HNDW30CD, LocalizedResources.M_HNDW30CD, _
                                            LocalizedResources.S_HNDW30CD)

                Case "FGDripDry3"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_HNDW40CD, LocalizedResources.M_HNDW40CD, _
                                            LocalizedResources.S_HNDW40CD)

                ' The Tag and the inline note disagree here; the images loaded are the IR_DONTT
                ' set.
                Case "FGIronHigh"
                    'Do Not Iron
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_DONTT, LocalizedResources.M_IR_DONTT, _
                                            LocalizedResources.S_IR_DONTT)

                Case "FGIronLow"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_NOST1, LocalizedResources.M_IR_NOST1, _
                                            LocalizedResources.S_IR_NOST1)

                Case "FGIronMed"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_NOSTL, LocalizedResources.M_IR_NOSTL, _
                                            LocalizedResources.S_IR_NOSTL)

                Case "FGIronPermanentPress"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_NOSTM, LocalizedResources.M_IR_NOSTM, _
                                            LocalizedResources.S_IR_NOSTM)

                Case "FGDNTSTN1"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_NOSTH, LocalizedResources.M_IR_NOSTH, _
                                            LocalizedResources.S_IR_NOSTH)

                Case "FGGenHandle"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_TALL, LocalizedResources.M_IR_TALL, _
                                            LocalizedResources.S_IR_TALL)

                Case "FGGenJig"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_TALLL, LocalizedResources.M_IR_TALLL, _
                                            LocalizedResources.S_IR_TALLL)

                Case "FGGenLaro"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_TALLM, LocalizedResources.M_IR_TALLM, _
                                            LocalizedResources.S_IR_TALLM)

                Case "FGGenSpecInstruct"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_IR_TALLH, LocalizedResources.M_IR_TALLH, _
                                            LocalizedResources.S_IR_TALLH)

                Case "FGGenTL2"
                    'Do Not Wash
                    CSPreview.Image = CareImageSize(LocalizedResources.L_W_DONOT, LocalizedResources.M_W_DONOT, _
                                            LocalizedResources.S_W_DONOT)

                Case "FGMachineWash30"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW30C_D, LocalizedResources.M_MW30C_D, _
                                            LocalizedResources.S_MW30C_D)

                Case "FGIronLowMed"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW40C_D, LocalizedResources.M_MW40C_D, _
                                            LocalizedResources.S_MW40C_D)

                Case "FGMachineWash50"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW50CD, LocalizedResources.M_MW50CD, _
                                            LocalizedResources.S_MW50CD)

                Case "FGMachineWash60"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW60CD, LocalizedResources.M_MW60CD, _
                                            LocalizedResources.S_MW60CD)

                Case "FGTumbleDryHigh"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW70CD, LocalizedResources.M_MW70CD, _
                                            LocalizedResources.S_MW70CD)

                Case "FGNoWetClean"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW95CD, LocalizedResources.M_MW95CD, _
                                            LocalizedResources.S_MW95CD)

                Case "FGGenLa"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW30CPD, LocalizedResources.M_MW30CPD, _
                                            LocalizedResources.S_MW30CPD)

                Case "FGGenLnb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW40CPD, LocalizedResources.M_MW40CPD, _
                                            LocalizedResources.S_MW40CPD)

                Case "FGGenLnnb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW50CPD, LocalizedResources.M_MW50CPD, _
                                            LocalizedResources.S_MW50CPD)

                Case "FGGenLhb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW60CPD, LocalizedResources.M_MW60CPD, _
                                            LocalizedResources.S_MW60CPD)

                Case "FGGenLlb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW70CPD, LocalizedResources.M_MW70CPD, _
                                            LocalizedResources.S_MW70CPD)

                Case "FGGenLhob"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW95CPD, LocalizedResources.M_MW95CPD, _
                                            LocalizedResources.S_MW95CPD)

                Case "FGGenMa"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW30CGD, LocalizedResources.M_MW30CGD, _
                                            LocalizedResources.S_MW30CGD)

                Case "FGGenMnb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW40CGD, LocalizedResources.M_MW40CGD, _
                                            LocalizedResources.S_MW40CGD)

                Case "FGGenMnnb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW50CGD, LocalizedResources.M_MW50CGD, _
                                            LocalizedResources.S_MW50CGD)

                Case "FGGenMhb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MWT60CGD, LocalizedResources.M_MWT60CGD, _
                                            LocalizedResources.S_MWT60CGD)

                Case "FGGenMlb"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW70CGD, LocalizedResources.M_MW70CGD, _
                                            LocalizedResources.S_MW70CGD)

                Case "FGGenMhob"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_MW95CGD, LocalizedResources.M_MW95CGD, _
                                            LocalizedResources.S_MW95CGD)

                Case "FGNoWringTwist"
                    'Do Not Wring
                    CSPreview.Image = CareImageSize(LocalizedResources.L_WR_DONOT, LocalizedResources.M_WR_DONOT, _
                                            LocalizedResources.S_WR_DONOT)

                Case "FGDryCleanSee"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_DONOT, LocalizedResources.M_TD_DONOT, _
                                            LocalizedResources.S_TD_DONOT)

                Case "FGTumbleDryNormalR"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_NORNH, LocalizedResources.M_TD_NORNH, _
                                            LocalizedResources.S_TD_NORNH)

                Case "FGTumbleDryLow"
                    'Tumble Dry Normal, low heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_NOR_L, LocalizedResources.M_TD_NOR_L, _
                                            LocalizedResources.S_TD_NOR_L)

                Case "FGTumbleDryMed"
                    'Tumble Dry Normal, medium heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_NOR_M, LocalizedResources.M_TD_NOR_M, _
                                            LocalizedResources.S_TD_NOR_M)

                Case "FGNoDryCleanTrilF"
                    'Tumble Dry Normal, High Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_NOR_H, LocalizedResources.M_TD_NOR_H, _
                                            LocalizedResources.S_TD_NOR_H)

                Case "FGTumbleDryPP"
                    'Tumble Dry Permanent Press, no heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_PP_NH, LocalizedResources.M_TD_PP_NH, _
                                            LocalizedResources.S_TD_PP_NH)

                Case "FGTumbleDryPPL"
                    'Tumble Dry Permanent Press, Low Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_PP_L, LocalizedResources.M_TD_PP_L, _
                                            LocalizedResources.S_TD_PP_L)
                Case "FGTumbleDryPPM"
                    'Tumble Dry Permanent Press, Medium Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_PP_M, LocalizedResources.M_TD_PP_M, _
                                            LocalizedResources.S_TD_PP_M)

                Case "FGTumbleDryPPH"
                    'Tumble Dry Permanent Press, High Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_PP_H, LocalizedResources.M_TD_PP_H, _
                                            LocalizedResources.S_TD_PP_H)

                Case "FGTumbleDryDelicate"
                    'Tumble Dry Delicate, Low Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_GEN_L, LocalizedResources.M_TD_GEN_L, _
                                            LocalizedResources.S_TD_GEN_L)

                Case "FGTumbleDryDelicateM"
                    'Tumble Dry Delicate, Medium Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_GEN_M, LocalizedResources.M_TD_GEN_M, _
                                            LocalizedResources.S_TD_GEN_M)

                Case "FGTumbleDryDelicateH"
                    'Tumble Dry Delicate, High Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_GEN_H, LocalizedResources.M_TD_GEN_H, _
                                            LocalizedResources.S_TD_GEN_H)

                Case "FGTumbleDryDelicateNH"
                    'Tumble Dry Delicate, No Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_TD_GENNH, LocalizedResources.M_TD_GENNH, _
                                            LocalizedResources.S_TD_GENNH)

                ' From here on, each call spreads its three arguments over three lines, but the
                ' large, medium, small order is unchanged.
                Case "FGDryCleanAny"
                    ' Dry Clean All
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_A, _
                                                    LocalizedResources.M_DC_A, _
                                                    LocalizedResources.S_DC_A)
                Case "FGDryCleanNoSteamAll"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_NST_A, _
                                                    LocalizedResources.M_DC_NST_A, _
                                                    LocalizedResources.S_DC_NST_A)

                Case "FGDryCleanLHAll"
                    'Dry Clean Low Heat
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_LH_A, _
                                                    LocalizedResources.M_DC_LH_A, _
                                                    LocalizedResources.S_DC_LH_A)

                Case "FGDryCleanSCAll"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_S_C_A, _
                                                    LocalizedResources.M_DC_S_C_A, _
                                                    LocalizedResources.S_DC_S_C_A)

                Case "FGDryCleanRMAll"
                    ' Reduced moisture
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_R_M_A, _
                                                    LocalizedResources.M_DC_R_M_A, _
                                                    LocalizedResources.S_DC_R_M_A)

                Case "FGDryCleanF"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_F, _
                                                    LocalizedResources.M_DC_F, _
                                                    LocalizedResources.S_DC_F)

                Case "FGDryCleanNoSteamF"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_NST_F, _
                                                    LocalizedResources.M_DC_NST_F, _
                                                    LocalizedResources.S_DC_NST_F)

                Case "FGDryCleanLHF"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_LH_F, _
                                                    LocalizedResources.M_DC_LH_F, _
                                                    LocalizedResources.S_DC_LH_F)

                Case "FGDryCleanSCF"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_S_C_F, _
                                                    LocalizedResources.M_DC_S_C_F, _
                                                    LocalizedResources.S_DC_S_C_F)

                Case "FGDryCleanRMF"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_R_M_F, _
                                                    LocalizedResources.M_DC_R_M_F, _
                                                    LocalizedResources.S_DC_R_M_F)

                Case "FGDryCleanP"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_P, _
                                                    LocalizedResources.M_DC_P, _
                                                    LocalizedResources.S_DC_P)

                Case "FGDryCleanNoSteamP"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_NST_P, _
                                                    LocalizedResources.M_DC_NST_P, _
                                                    LocalizedResources.S_DC_NST_P)

                Case "FGDryCleanLHP"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_LH_P, _
                                                    LocalizedResources.M_DC_LH_P, _
                                                    LocalizedResources.S_DC_LH_P)

                Case "FGDryCleanSCP"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_S_C_P, _
                                                    LocalizedResources.M_DC_S_C_P, _
                                                    LocalizedResources.S_DC_S_C_P)

                Case "FGDryCleanRMP"
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_R_M_P, _
                                                    LocalizedResources.M_DC_R_M_P, _
                                                    LocalizedResources.S_DC_R_M_P)

                ' Last Case; any Tag not listed above leaves only the cleared preview.
                Case "FGDryCleanWetAll"
                    ' Do not Dry Clean
                    CSPreview.Image = CareImageSize(LocalizedResources.L_DC_DONOT, _
                                                    LocalizedResources.M_DC_DONOT, _
                                                    LocalizedResources.S_DC_DONOT)

            End Select
            ' Requests a repaint even when no Case matched and the preview was only cleared.
            CSPreview.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Appends sizedSymbolImage to the strip and redraws the strip box. The same symbol may be
    ''' added more than once, and each add counts toward the limit of five.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'copy the selected symbol to PictureBoxCSHorz
        Dim gMgr As New clsGraphicsManipulation
        ' Set to 0 before the merge and passed unchanged to MergeImages; nothing else in this
        ' method changes it.
        Dim cnt As Int16
        Dim wrkImage As Image
        Dim phyImage As Bitmap
        Dim tmpImage As Image

        ' Locking the size once an add has run keeps every symbol in the strip at one size. Only
        ' the reset handler enables these again, and changing the size from there also empties the
        ' strip.
        RadioButtonLg.Enabled = False
        RadioButtonMed.Enabled = False
        RadioButtonSmall.Enabled = False
        ' The limit of five matches the five slots in symbolLocations. PictureCount indexes that array,
        ' so it must stay below 5 when used.
        If PictureCount < 5 Then
            ' For example, the first add writes slot 0 and leaves PictureCount at 1, and the fifth
            ' writes slot 4 and leaves it at 5. The sixth then goes to the message branch.
            symbolLocations(PictureCount) = CSPreview.ImageLocation
            PictureCount += 1
            cnt = 0

            If mergedImage IsNot Nothing Then
                ' MergeImages receives a clone of the strip, and its result replaces mergedImage,
                ' so the current mergedImage object itself is never passed in.
                tmpImage = CType(mergedImage.Clone, Image)
                mergedImage = gMgr.MergeImages(tmpImage, sizedSymbolImage, cnt)
            Else
                ' If nothing is selected, sizedSymbolImage is Nothing, so the strip stays empty and
                ' nothing is drawn below.
                mergedImage = sizedSymbolImage
            End If

            If mergedImage IsNot Nothing Then
                ' The resize and draw below work on a clone, so mergedImage stays the source for
                ' the next merge and for Button1_Click.
                wrkImage = CType(mergedImage.Clone, Image)

                ' A blank base replaces the box image before each draw, so the whole strip is
                ' redrawn from the top-left corner instead of being layered over the previous
                ' drawing.
                PictureBoxCSHorz.Image = LocalizedResources.BlankImage

                ' ResizeImage is called here with 1 on both axes, unlike the size-based imgScale
                ' in Button1_Click, so the box shows the strip at the size it was built.
                Dim ratioX As Single = 1.0F
                Dim ratioY As Single = 1.0F

                phyImage = clsGraphicsManipulation.ResizeImage(wrkImage, ratioX, ratioY)

                ' Draws into the Image the box holds rather than onto the screen, so the drawing
                ' lasts across repaints; Invalidate then shows it.
                Dim tmpGraphic As Graphics = Graphics.FromImage(PictureBoxCSHorz.Image)

                tmpGraphic.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                tmpGraphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                tmpGraphic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

                tmpGraphic.DrawImage(phyImage, 0, 0)
                PictureBoxCSHorz.Invalidate()
            End If  'merged image not nothing
        Else
            ' Shown on the sixth add and on every later one until a reset sets PictureCount back
            ' to 0; the strip is left as it is.
            MessageBox.Show("You can combine at most five care symbols.",
                "Care Symbols", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If 'PictureCount
    End Sub

    ''' <summary>
    ''' This also runs on every size change. CheckedChanged fires for both the old and the new radio
    ''' button, but clearing twice gives the same empty strip.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonLg.CheckedChanged, RadioButtonMed.CheckedChanged, RadioButtonSmall.CheckedChanged, Button4.Click
        'reset preview graphics
        CSPreview.Image = Nothing
        ' With this cleared, an add before a new tree selection leaves the strip empty.
        sizedSymbolImage = Nothing
        ' The same blank base that the add handler draws on.
        PictureBoxCSHorz.Image = LocalizedResources.BlankImage
        mergedImage = Nothing
        ' Zeroing the count also restarts symbolLocations at slot 0, so later adds overwrite the
        ' earlier entries rather than clearing them first.
        PictureCount = 0
        ' Unlocks the size choice that the first add disabled.
        RadioButtonLg.Enabled = True
        RadioButtonMed.Enabled = True
        RadioButtonSmall.Enabled = True
    End Sub

    ''' <summary>
    ''' Scales the strip for the label editor, builds the RTF, and closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Factor applied to the merged strip on both axes; it is chosen from the checked size.
        Dim imgScale As Single
        Dim gMgr As New clsGraphicsManipulation
        Dim tmpbmp As Bitmap
        Dim g As Graphics

        ' Each size has its own divisor: 75 for small, 65 for medium and 55 for large. With
        ' CareMed at 130, imgScale is 130 / 65 = 2.0. VB's / divides in floating point, so 100 /
        ' 75 gives about 1.33 rather than 1.
        If RadioButtonSmall.Checked Then
            imgScale = CSng(frmCalrelinMain.CareSmall / 75)
        ElseIf RadioButtonMed.Checked Then
            imgScale = CSng(frmCalrelinMain.CareMed / 65)
        Else 'If RadioButtonLg.Checked Then
            ' The Else branch runs whenever neither small nor medium is checked, so large is the
            ' default.
            imgScale = CSng(frmCalrelinMain.CareLg / 55)
        End If

        'set aside labelcontentsrtb property before calling ResizeImage
        gMgr.gCContext = frmCalrelinMain.LabelContentsRTB.CreateGraphics

        ' The same factor is passed for both axes.
        tmpbmp = clsGraphicsManipulation.ResizeImage(mergedImage, imgScale, imgScale)
        ' When no bitmap comes back, mRtfString and mLineSpacing keep their old values and the
        ' form still closes.
        If tmpbmp IsNot Nothing Then
            g = Graphics.FromImage(tmpbmp)
            ' gContext holds the graphics of the scaled bitmap and gCContext holds the label
            ' editor's; both are in place before InsertImage runs.
            gMgr.gContext = g

            ' Set through the type name from App.Reporting, so this is shared state that stays at
            ' 300 after the form closes.
            ReportGridHelper.ImageDpi = 300
            mRtfString = gMgr.InsertImage(tmpbmp)

            ' Read only after InsertImage, so the spacing belongs to the RTF just built.
            mLineSpacing = gMgr.LineSpacing
            gMgr = Nothing
            ' The Graphics is disposed before the bitmap it draws on.
            g.Dispose()
            tmpbmp.Dispose()
        End If

        ' Runs whether or not RTF was built; the caller reads the properties after ShowForm
        ' returns.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without touching mRtfString or mLineSpacing, so the properties keep whatever they
    ''' held before.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
