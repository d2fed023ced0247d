' Keeps one label-sheet layout in memory and reads, adds, updates and deletes layouts in an XML
' file. In that file the root template element holds one new element per layout, and each layout
' is found by its flname child. SetDataPath puts the file path in mXmlPath: SaveNewForm,
' DeleteForm and SaveAllFormsData call it every time, UpdateForm, ReadForm, ReadDisplayForm and
' GetFormsList call it only while the path is empty, and UpdateFormMargins calls it only after
' loading. ReadForm and ReadDisplayForm copy one entry into the properties, and ReadDisplayForm
' also passes the lengths through ReportGridHelper. SaveNewForm, UpdateForm and UpdateFormMargins
' write property or argument values back to the file, CreateDefaultForms replaces the whole file,
' and GetFormsList returns the stored names. Every method that reads the file loads it again, so
' nothing is shared between calls except mXmlPath and the property values.
Imports System.IO
Imports App.Reporting

Public Class clsCareForm
    Private mFlName As String
    Private mFDescription As String
    ''' <summary>
    ''' Kept as a Single, but ReadDisplayForm rounds it with CShort before passing it to
    ''' ReportGridHelper as the source unit, so only whole values act as distinct units there.
    ''' </summary>
    Private mUnits As Single
    Private mLabelWidth As Single
    Private mLabelHeight As Single
    ''' <summary>
    ''' Stored in the file as fcolperrow. As a Short it holds whole counts only, so a fractional
    ''' text value is rounded when ReadForm or ReadDisplayForm converts it.
    ''' </summary>
    Private mLabelsPerRow As Short
    Private mRowsPerPage As Short
    Private mPageTopMargin As Single
    Private mPageLeftMargin As Single
    Private mPageRightMargin As Single
    Private mPageBottomMargin As Single
    Private mPageGapHorz As Single
    Private mPageGapVert As Single
    Private mLabelTopMargin As Single
    Private mLabelLeftMargin As Single
    Private mLabelRightMargin As Single
    Private mLabelBottomMargin As Single

    ''' <summary>
    ''' Empty until SetDataPath first runs. Because several methods compute it only while it is
    ''' empty, the value set by one call is reused by later calls on the same instance.
    ''' </summary>
    Private mXmlPath As String
#Region "Propeties"
    ''' <summary>
    ''' Every property below is a plain pass-through with no range checks. Zero, negative or
    ''' inconsistent sizes are accepted and later written to the file as they are.
    ''' </summary>
    Public Property FlName() As String
        Get
            Return Me.mFlName
        End Get
        Set(ByVal value As String)
            Me.mFlName = value
        End Set
    End Property
    Public Property FDescription() As String
        Get
            Return Me.mFDescription
        End Get
        Set(ByVal value As String)
            Me.mFDescription = value
        End Set
    End Property
    Public Property Units() As Single
        Get
            Return Me.mUnits
        End Get
        Set(ByVal value As Single)
            Me.mUnits = value
        End Set
    End Property

    Public Property LabelWidth() As Single
        Get
            Return Me.mLabelWidth
        End Get
        Set(ByVal value As Single)
            Me.mLabelWidth = value
        End Set
    End Property
    Public Property LabelHeight() As Single
        Get
            Return Me.mLabelHeight
        End Get
        Set(ByVal value As Single)
            Me.mLabelHeight = value
        End Set
    End Property
    Public Property LabelsPerRow() As Short
        Get
            Return Me.mLabelsPerRow
        End Get
        Set(ByVal value As Short)
            Me.mLabelsPerRow = value
        End Set
    End Property
    Public Property RowsPerPage() As Short
        Get
            Return Me.mRowsPerPage
        End Get
        Set(ByVal value As Short)
            Me.mRowsPerPage = value
        End Set
    End Property

    Public Property PageTopMargin() As Single
        Get
            Return Me.mPageTopMargin
        End Get
        Set(ByVal value As Single)
            Me.mPageTopMargin = value
        End Set
    End Property

    Public Property PageLeftMargin() As Single
        Get
            Return Me.mPageLeftMargin
        End Get
        Set(ByVal value As Single)
            Me.mPageLeftMargin = value
        End Set
    End Property
    Public Property PageRightMargin() As Single
        Get
            Return Me.mPageRightMargin
        End Get
        Set(ByVal value As Single)
            Me.mPageRightMargin = value
        End Set
    End Property
    Public Property PageBottomMargin() As Single
        Get
            Return Me.mPageBottomMargin
        End Get
        Set(ByVal value As Single)
            Me.mPageBottomMargin = value
        End Set
    End Property
    Public Property PageGapHorz() As Single
        Get
            Return Me.mPageGapHorz
        End Get
        Set(ByVal value As Single)
            Me.mPageGapHorz = value
        End Set
    End Property
    Public Property PageGapVert() As Single
        Get
            Return Me.mPageGapVert
        End Get
        Set(ByVal value As Single)
            Me.mPageGapVert = value
        End Set
    End Property

    Public Property LabelTopMargin() As Single
        Get
            Return Me.mLabelTopMargin
        End Get
        Set(ByVal value As Single)
            Me.mLabelTopMargin = value
        End Set
    End Property
    Public Property LabelLeftMargin() As Single
        Get
            Return Me.mLabelLeftMargin
        End Get
        Set(ByVal value As Single)
            Me.mLabelLeftMargin = value
        End Set
    End Property
    Public Property LabelRightMargin() As Single
        Get
            Return Me.mLabelRightMargin
        End Get
        Set(ByVal value As Single)
            Me.mLabelRightMargin = value
        End Set
    End Property
    Public Property LabelBottomMargin() As Single
        Get
            Return Me.mLabelBottomMargin
        End Get
        Set(ByVal value As Single)
            Me.mLabelBottomMargin = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Sets mXmlPath to Form_Template.xml inside ReportGridHelper.LabelsFormsPath. If CombinePath
    ''' throws ArgumentNullException, the bare file name is used instead, which resolves against the
    ''' current working directory.
    ''' </summary>
    Public Sub SetDataPath()
        Try
            mXmlPath = My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, "Form_Template.xml")
        Catch exNull As ArgumentNullException
            mXmlPath = "Form_Template.xml"
        End Try

    End Sub


    ''' <summary>
    ''' Appends the current property values as a new entry. Existing flname values are not checked,
    ''' so saving "12R" a second time adds a second "12R" entry. After that, ReadForm and UpdateForm
    ''' act on the first "12R" in document order, while DeleteForm removes both.
    ''' </summary>
    Public Sub SaveNewForm()
        Try
            SetDataPath()
            ' When the file does not exist nothing is written and the message below is shown.
            If File.Exists(Me.mXmlPath) Then

                Dim xmlDataDoc As XDocument = XDocument.Load(Me.mXmlPath)
                ' Descendants searches at any depth, and Last picks the final template element in
                ' document order. If the file has no template element, Last throws an
                ' InvalidOperationException, which the catch below does not handle. XElement turns
                ' each Single into text in invariant form, so 4.5 is stored as "4.5" whatever the
                ' culture.
                xmlDataDoc.Descendants("template").Last.Add(New XElement("new", _
                                                                   New Object() {New XElement("flname", Me.FlName), _
                                                                                 New XElement("fdescription", Me.FDescription), _
                                                                                 New XElement("funits", Me.Units), _
                                                                                 New XElement("flwidth", Me.LabelWidth), _
                                                                                 New XElement("flheight", Me.LabelHeight), _
                                                                                 New XElement("fcolperrow", Me.LabelsPerRow), _
                                                                                 New XElement("frowsperpage", Me.RowsPerPage), _
                                                                                 New XElement("fpagetopmargin", Me.PageTopMargin), _
                                                                                 New XElement("fpageleftmargin", Me.PageLeftMargin), _
                                                                                 New XElement("fpagerightmargin", Me.PageRightMargin), _
                                                                                 New XElement("fpagebottommargin", Me.PageBottomMargin), _
                                                                                 New XElement("fpagegaphorz", Me.PageGapHorz), _
                                                                                 New XElement("fpagegapvert", Me.PageGapVert), _
                                                                                 New XElement("flabeltopmargin", Me.LabelTopMargin), _
                                                                                 New XElement("flabelleftmargin", Me.LabelLeftMargin), _
                                                                                 New XElement("flabelrightmargin", Me.LabelRightMargin), _
                                                                                 New XElement("flabelbottommargin", Me.LabelBottomMargin)}))
                ' XDocument.Save writes an XML declaration, unlike SaveAllFormsData, which writes
                ' the document's ToString text.
                xmlDataDoc.Save(Me.mXmlPath)
                xmlDataDoc = Nothing
            Else
                ' Thrown so that the missing-file case reaches the same catch and message as a
                ' FileNotFoundException from Load. Other failures, such as malformed XML, are not
                ' caught and reach the caller.
                Throw New FileNotFoundException
            End If
        Catch ex As FileNotFoundException
            MsgBox("There is no Template file on this machine." & _
                                                    vbCrLf & "Hence no data changes will be saved", MsgBoxStyle.Critical, "Save error")
        End Try
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding the Boolean from
    ''' SaveAllFormsData. Any file already at the path is overwritten, so every entry added with
    ''' SaveNewForm or changed with UpdateForm is lost.
    ''' </summary>
    Public Function CreateDefaultForms()


        ' The declaration is set with no encoding or standalone value, and the second Nothing adds
        ' no content. SaveAllFormsData writes ToString, which leaves the declaration out, so the
        ' file begins at the template element.
        Dim xmlDataDoc = New XDocument(New XDeclaration("1.0", Nothing, Nothing), Nothing)
        ' Builds one blank entry, then the "12R" and "03R" layouts, then further blank
        ' placeholders. Values are written as the text shown, and the Integer 0 for funits becomes
        ' "0". Through ReadForm, "12R" gives LabelWidth 4.5, LabelHeight 1.5, LabelsPerRow 4,
        ' RowsPerPage 12 and PageTopMargin 0.7. The blank entries all have an empty flname, so
        ' GetFormsList lists them as empty strings, and ReadForm("") matches the first blank entry
        ' and then fails on the empty numbers.
        xmlDataDoc.Add(New XElement("template", New Object() {New XElement("new", New Object() {New XComment("New Beginning but unfilled - used as the template for new entries"), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment("12 rows of 4 labels"), _
                                                                     New XElement("flname", "12R"), _
                                                                        New XElement("fdescription", "A4 12 rows by 4 labels per row"), _
                                                                        New XElement("funits", 0), _
                                                                        New XElement("flwidth", "4.5"), _
                                                                        New XElement("flheight", "1.5"), _
                                                                        New XElement("fcolperrow", "4"), _
                                                                        New XElement("frowsperpage", "12"), _
                                                                        New XElement("fpagetopmargin", ".7"), _
                                                                        New XElement("fpageleftmargin", ".2"), _
                                                                        New XElement("fpagerightmargin", "0"), _
                                                                        New XElement("fpagebottommargin", "0"), _
                                                                        New XElement("fpagegaphorz", "20"), _
                                                                        New XElement("fpagegapvert", "0"), _
                                                                        New XElement("flabeltopmargin", "0"), _
                                                                        New XElement("flabelleftmargin", "0"), _
                                                                        New XElement("flabelrightmargin", "0"), _
                                                                        New XElement("flabelbottommargin", "0")}), _
                       New XElement("new", New Object() {New XComment("3 rows of 7 labels"), _
                                                                         New XElement("flname", "03R"), _
                                                                            New XElement("fdescription", "A4 3 rows by 7 labels per row"), _
                                                                            New XElement("funits", 0), _
                                                                            New XElement("flwidth", "2"), _
                                                                            New XElement("flheight", "0.38"), _
                                                                            New XElement("fcolperrow", "7"), _
                                                                            New XElement("frowsperpage", "3"), _
                                                                            New XElement("fpagetopmargin", "0.1"), _
                                                                            New XElement("fpageleftmargin", "0.09375"), _
                                                                            New XElement("fpagerightmargin", "0"), _
                                                                            New XElement("fpagebottommargin", "0"), _
                                                                            New XElement("fpagegaphorz", "20"), _
                                                                            New XElement("fpagegapvert", "1.5"), _
                                                                            New XElement("flabeltopmargin", "0"), _
                                                                            New XElement("flabelleftmargin", "0"), _
                                                                            New XElement("flabelrightmargin", "0"), _
                                                                            New XElement("flabelbottommargin", "0")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")}), _
                       New XElement("new", New Object() {New XComment(""), _
                                                                         New XElement("flname"), _
                                                                            New XElement("fdescription"), _
                                                                            New XElement("funits"), _
                                                                            New XElement("flwidth"), _
                                                                            New XElement("flheight"), _
                                                                            New XElement("fcolperrow"), _
                                                                            New XElement("frowsperpage"), _
                                                                            New XElement("fpagetopmargin"), _
                                                                            New XElement("fpageleftmargin"), _
                                                                            New XElement("fpagerightmargin"), _
                                                                            New XElement("fpagebottommargin"), _
                                                                            New XElement("fpagegaphorz"), _
                                                                            New XElement("fpagegapvert"), _
                                                                            New XElement("flabeltopmargin"), _
                                                                            New XElement("flabelleftmargin"), _
                                                                            New XElement("flabelrightmargin"), _
                                                                            New XElement("flabelbottommargin")})}))



        ' Passes on whether SaveAllFormsData could write the file. It reports False for any
        ' exception there and never throws.
        If Me.SaveAllFormsData(xmlDataDoc) = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Overwrites every field of the first entry whose flname equals targetForm with the current
    ''' properties, and returns False when no entry matches. flname itself is never written, so the
    ''' name stays the key and the entry still matches after the update.
    ''' </summary>
    Public Function UpdateForm(ByVal targetForm As String) As Boolean

        Try
            If String.IsNullOrEmpty(mXmlPath) Then
                SetDataPath()
            End If
            ' Only FileNotFoundException and InvalidCastException are handled below. A missing
            ' directory or malformed XML raises other exceptions, which reach the caller.
            Dim xmlDataDoc As XDocument = XDocument.Load(Me.mXmlPath)


            ' The query is deferred, so each Elements call below runs the Where clause again over
            ' the loaded document. An entry with no flname child compares as Nothing, which Visual
            ' Basic treats as equal to an empty targetForm.
            Dim updateEntry = From fctrl In xmlDataDoc.Elements("template").Elements("new") _
                                       Where (fctrl.Elements("flname").Value = targetForm)

            If Not updateEntry.Any() Then
                Return False
            Else
                ' The Visual Basic Value setter on a sequence changes only the first element. With
                ' duplicate names only the first match is updated, and a field missing from that
                ' entry is skipped without error.
                updateEntry.Elements("fdescription").Value = Me.FDescription
                ' Single values are written in the invariant form that XElement writes and
                ' ReadForm reads.
                updateEntry.Elements("funits").Value = Me.Units
                updateEntry.Elements("flwidth").Value = Xml.XmlConvert.ToString(Me.LabelWidth)
                updateEntry.Elements("flheight").Value = Xml.XmlConvert.ToString(Me.LabelHeight)
                ' The Short is converted to text by an implicit Visual Basic conversion, so 4 is
                ' stored as "4", which CShort in ReadForm reads back.
                updateEntry.Elements("fcolperrow").Value = Me.LabelsPerRow
                updateEntry.Elements("frowsperpage").Value = Me.RowsPerPage
                updateEntry.Elements("fpagegaphorz").Value = Xml.XmlConvert.ToString(Me.PageGapHorz)
                updateEntry.Elements("fpagegapvert").Value = Xml.XmlConvert.ToString(Me.PageGapVert)

                updateEntry.Elements("fpagetopmargin").Value = Xml.XmlConvert.ToString(Me.PageTopMargin)
                updateEntry.Elements("fpageleftmargin").Value = Xml.XmlConvert.ToString(Me.PageLeftMargin)
                updateEntry.Elements("fpagerightmargin").Value = Xml.XmlConvert.ToString(Me.PageRightMargin)
                updateEntry.Elements("fpagebottommargin").Value = Xml.XmlConvert.ToString(Me.PageBottomMargin)

                updateEntry.Elements("flabeltopmargin").Value = Xml.XmlConvert.ToString(Me.LabelTopMargin)
                updateEntry.Elements("flabelleftmargin").Value = Xml.XmlConvert.ToString(Me.LabelLeftMargin)
                updateEntry.Elements("flabelrightmargin").Value = Xml.XmlConvert.ToString(Me.LabelRightMargin)
                updateEntry.Elements("flabelbottommargin").Value = Xml.XmlConvert.ToString(Me.LabelBottomMargin)

                ' Saves to the same mXmlPath the document was loaded from, because nothing between
                ' the load and this line changes it.
                xmlDataDoc.Save(Me.mXmlPath)
                Return True
            End If

        Catch exPR As InvalidCastException
            ' Shown for an InvalidCastException anywhere in the try block. The method then returns
            ' False, and nothing has been saved for this call.
            MsgBox("Please check output values, cannot enter a decimal into an integer field ", MsgBoxStyle.Exclamation, "Numeric type error")
            Return False
        Catch ex As FileNotFoundException
            ' A missing file gives False with no message, which callers cannot tell apart from a
            ' name that was not found.
            Return False
        End Try


    End Function

    ''' <summary>
    ''' The page rectangle is stored as X to top, Y to left, Width to right and Height to bottom,
    ''' not as a position and size. For example, a pageRect of (0.7, 0.2, 0.2, 0) stores top 0.7,
    ''' left 0.2, right 0.2 and bottom 0. mXmlPath must already be set by an earlier call, because
    ''' the file is loaded before SetDataPath runs.
    ''' </summary>
    Public Function UpdateFormMargins(ByVal targetForm As String, ByVal pageRect As RectangleF, ByVal labelRect As RectangleF, ByVal leftSameRight As Boolean) As Boolean

        Try
            ' The file is loaded from whatever mXmlPath holds now. If it is Nothing or empty, Load
            ' throws an exception that neither catch handles.
            Dim xmlDataDoc As XDocument = XDocument.Load(Me.mXmlPath)
            Dim updateEntry = From fctrl In xmlDataDoc.Elements("template").Elements("new") _
                           Where (fctrl.Elements("flname").Value = targetForm)


            If Not updateEntry.Any() Then
                Return False
            Else
                ' Recomputes mXmlPath, so the save below writes to the newly computed path, not to
                ' the path just loaded, if the two differ.
                SetDataPath()
                updateEntry.Elements("fpagetopmargin").Value = Xml.XmlConvert.ToString(pageRect.X)
                updateEntry.Elements("fpageleftmargin").Value = Xml.XmlConvert.ToString(pageRect.Y)
                updateEntry.Elements("fpagerightmargin").Value = Xml.XmlConvert.ToString(pageRect.Width)
                updateEntry.Elements("fpagebottommargin").Value = Xml.XmlConvert.ToString(pageRect.Height)
                updateEntry.Elements("flabeltopmargin").Value = Xml.XmlConvert.ToString(labelRect.X)
                updateEntry.Elements("flabelleftmargin").Value = Xml.XmlConvert.ToString(labelRect.Y)
                ' When leftSameRight is True, the left value labelRect.Y is also written as the
                ' right margin and labelRect.Width is ignored. For example, labelRect (0.1, 0.05,
                ' 0.3, 0.1) stores left 0.05 and right 0.05 instead of right 0.3.
                If leftSameRight = True Then
                    updateEntry.Elements("flabelrightmargin").Value = Xml.XmlConvert.ToString(labelRect.Y)
                Else
                    updateEntry.Elements("flabelrightmargin").Value = Xml.XmlConvert.ToString(labelRect.Width)
                End If
                updateEntry.Elements("flabelbottommargin").Value = Xml.XmlConvert.ToString(labelRect.Height)
                xmlDataDoc.Save(Me.mXmlPath)
                Return True
            End If
        Catch exPR As InvalidCastException
            MsgBox("Please check output values, cannot enter a decimal into an integer field ", MsgBoxStyle.Exclamation, "Numeric type error")
            Return False
        Catch ex As FileNotFoundException
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Removes every entry whose flname equals targetForm, not just the first. It returns False
    ''' only when the file is missing, and other load or save failures reach the caller.
    ''' </summary>
    Public Function DeleteForm(ByVal targetForm As String) As Boolean

        SetDataPath()
        Dim retVal As Boolean
        Dim xmlDataDoc As XDocument
        Try

            xmlDataDoc = XDocument.Load(Me.mXmlPath)
            Dim deleteEntry = From fctrl In xmlDataDoc.Elements("template").Elements("new") _
                              Where fctrl.Elements("flname").Value = targetForm _
                              Select fctrl

            ' A query expression is never Nothing, so this branch runs whenever the load succeeds.
            ' The file is then saved and True returned even if no entry matched.
            If deleteEntry IsNot Nothing Then
                ' ToList copies the matches before any is removed, so removing nodes does not
                ' disturb the enumeration of the query over the same elements.
                For Each fctrl As XElement In deleteEntry.ToList()
                    fctrl.Remove()
                Next
                xmlDataDoc.Save(Me.mXmlPath)
                retVal = True
            End If
        Catch ex As FileNotFoundException

        End Try
        ' retVal keeps its default False when the FileNotFoundException path is taken.
        Return retVal

    End Function


    ''' <summary>
    ''' Fills the properties from the first entry whose flname equals targetForm, using the values
    ''' exactly as stored. Any exception returns False. Properties assigned before the failing line
    ''' keep their new values, so the object can be left partly filled. A blank entry is one
    ''' example: the names are copied, then converting an empty value throws.
    ''' </summary>
    Public Function ReadForm(ByVal targetForm As String) As Boolean

        If String.IsNullOrEmpty(mXmlPath) Then
            SetDataPath()
        End If

        Try
            ' XDocument.Load runs once when the query is built; only the Where filter is deferred.
            ' Each later Elements call filters the same in-memory document again and does not
            ' reread the file.
            Dim ql = From fctrl In XDocument.Load(Me.mXmlPath).Elements("template").Elements("new") _
                                       Where fctrl.Elements("flname").Value = targetForm
            Dim result = From fctrl In ql Select fctrl
            ' With no match the properties are left as they were, so a False here does not clear
            ' values from an earlier read.
            If Not ql.Any() Then Return False

            Me.FlName = result.Elements("flname").Value
            Me.FDescription = result.Elements("fdescription").Value
            ' Lengths are read in the invariant form they are written in, whatever the culture.
            Me.Units = Xml.XmlConvert.ToSingle(result.Elements("funits").Value)
            Me.LabelWidth = Xml.XmlConvert.ToSingle(result.Elements("flwidth").Value)
            Me.LabelHeight = Xml.XmlConvert.ToSingle(result.Elements("flheight").Value)
            ' CShort converts the text by Visual Basic rules, so "4" gives 4 and a fractional text
            ' is rounded. An empty value throws, which the catch turns into False after the
            ' earlier properties have already been set.
            Me.LabelsPerRow = CShort(result.Elements("fcolperrow").Value)
            Me.RowsPerPage = CShort(result.Elements("frowsperpage").Value)
            Me.PageTopMargin = Xml.XmlConvert.ToSingle(result.Elements("fpagetopmargin").Value)
            Me.PageLeftMargin = Xml.XmlConvert.ToSingle(result.Elements("fpageleftmargin").Value)
            Me.PageRightMargin = Xml.XmlConvert.ToSingle(result.Elements("fpagerightmargin").Value)
            Me.PageBottomMargin = Xml.XmlConvert.ToSingle(result.Elements("fpagebottommargin").Value)
            Me.PageGapHorz = Xml.XmlConvert.ToSingle(result.Elements("fpagegaphorz").Value)
            Me.PageGapVert = Xml.XmlConvert.ToSingle(result.Elements("fpagegapvert").Value)
            Me.LabelTopMargin = Xml.XmlConvert.ToSingle(result.Elements("flabeltopmargin").Value)
            Me.LabelLeftMargin = Xml.XmlConvert.ToSingle(result.Elements("flabelleftmargin").Value)
            Me.LabelRightMargin = Xml.XmlConvert.ToSingle(result.Elements("flabelrightmargin").Value)
            Me.LabelBottomMargin = Xml.XmlConvert.ToSingle(result.Elements("flabelbottommargin").Value)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    'Display Form for printing
    Public Function ReadDisplayForm(ByVal targetForm As String) As Boolean

        If String.IsNullOrEmpty(mXmlPath) Then
            SetDataPath()
        End If

        Try
            Dim ql = From fctrl In XDocument.Load(Me.mXmlPath).Elements("template").Elements("new") _
                                       Where fctrl.Elements("flname").Value = targetForm
            Dim result = From fctrl In ql Select fctrl
            If Not ql.Any() Then Return False

            Me.FlName = result.Elements("flname").Value
            Me.FDescription = result.Elements("fdescription").Value
            ' Units is set before any length is read because each later line uses it as the source
            ' unit. For example, a stored funits of "0" passes 0 to ToInches and ConvertUnits for
            ' every length.
            Me.Units = Xml.XmlConvert.ToSingle(result.Elements("funits").Value)
            ' Lengths are passed through ReportGridHelper.ToInches using Units as the source
            ' unit. CShort rounds Units to a whole number before the call. LabelsPerRow and
            ' RowsPerPage are counts and are not scaled.
            Me.LabelWidth = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flwidth").Value))
            ' After this method the length properties hold ToInches results while Units still
            ' holds the stored code. UpdateForm writes the properties back as they are, so calling
            ' it next stores those results next to the original Units.
            Me.LabelHeight = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flheight").Value))
            Me.LabelsPerRow = CShort(result.Elements("fcolperrow").Value)
            Me.RowsPerPage = CShort(result.Elements("frowsperpage").Value)
            Me.PageTopMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("fpagetopmargin").Value))
            Me.PageLeftMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("fpageleftmargin").Value))
            Me.PageRightMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("fpagerightmargin").Value))
            Me.PageBottomMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("fpagebottommargin").Value))
            Me.PageGapHorz = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("fpagegaphorz").Value))
            ' The vertical gap goes through ConvertUnits to ReportGridHelper.PrintUnits, unlike
            ' the other lengths, which use ToInches.
            Me.PageGapVert = ReportGridHelper.ConvertUnits(CShort(Me.Units), ReportGridHelper.PrintUnits, Xml.XmlConvert.ToSingle(result.Elements("fpagegapvert").Value))
            Me.LabelTopMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flabeltopmargin").Value))
            Me.LabelLeftMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flabelleftmargin").Value))
            Me.LabelRightMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flabelrightmargin").Value))
            Me.LabelBottomMargin = ReportGridHelper.ToInches(CShort(Me.Units), Xml.XmlConvert.ToSingle(result.Elements("flabelbottommargin").Value))
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns one flname per entry in document order, duplicates included, plus one trailing
    ''' Nothing slot. For example, three entries give ReDim tmpStore(3), which makes four slots;
    ''' tally ends at 3, and ReDim Preserve tmpStore(3) keeps four slots with the last one Nothing.
    ''' </summary>
    Public Function GetFormsList() As String()
        ' Three Nothing slots. This is what the method returns when the file cannot be loaded,
        ' because the failure comes before the first ReDim.
        Dim tmpStore(2) As String
        If String.IsNullOrEmpty(mXmlPath) Then
            SetDataPath()
        End If
        Try
            ' The file is loaded here, once. Count and the loop below both enumerate the same
            ' loaded elements.
            Dim qf = From cntr In XDocument.Load(Me.mXmlPath).Elements("template").Elements("new")
            ReDim tmpStore(qf.Count())

            Dim tally As Integer = 0
            For Each fctrl As XElement In qf
                Try
                    ' An entry with no flname child stores Nothing, and a blank default entry
                    ' stores an empty string. Both still advance tally, so they stay in the list.
                    tmpStore(tally) = fctrl.Elements("flname").Value
                    tally = tally + 1
                Catch ex As Exception
                End Try


            Next
            ' Trims to tally plus one slot, which keeps the trailing Nothing slot from the earlier
            ' ReDim.
            ReDim Preserve tmpStore(tally)
            Return tmpStore
        Catch ex As Exception
            Return tmpStore
        End Try

    End Function
    ''' <summary>
    ''' Writes xmlDoc to the path SetDataPath gives, replacing any existing file because append is
    ''' False. Any exception from the write gives False and is not reported further.
    ''' </summary>
    Private Function SaveAllFormsData(ByVal xmlDoc As XDocument) As Boolean

        SetDataPath()
        Try
            ' ToString produces indented XML without the declaration. The written text therefore
            ' differs from what XDocument.Save produces in SaveNewForm and UpdateForm, though the
            ' same elements are read back either way.
            My.Computer.FileSystem.WriteAllText(Me.mXmlPath, xmlDoc.ToString, False)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
