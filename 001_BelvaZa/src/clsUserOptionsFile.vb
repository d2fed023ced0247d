Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports App.Reporting

''' <summary>
''' Holds the user's display, printer, interface and report-selection settings in memory, and moves
''' them to and from the XML options file at ReportGridHelper.OptionsFilePath. ReadOptionsFile fills
''' every property from the file. UpdateOptionsFile writes nearly all of them back, UpdateSelections
''' writes only the Report section, and UpdateRecent writes only the three recent-file entries.
''' UpdateOptionsFile overwrites each element it knows from the current properties, so it should
''' follow a ReadOptionsFile on the same instance. On a fresh instance it would replace the stored
''' settings with the constructor defaults.
''' </summary>
Public Class clsUserOptionsFile
    'Properties and procedures to hold and access values stored in Options File
    '  The procedures will write a brand new file as necessary
    Dim _FontName As String
    ''' <summary>
    ''' Each backing field here maps to one child element of the options file, but the element names
    ''' do not always match the field names. For example, Defaults/Name holds _DefaultForm and
    ''' Printer/Name holds _PrinterName. String fields that the constructor does not set start as
    ''' Nothing.
    ''' </summary>
    Dim _FontPoints As Single
    Dim _FontBold As Short
    Dim _FontItalic As Short
    Dim _FontUnderline As Short
    Dim _Just As Short
    Dim _Units As Short
    Dim _DefaultForm As String
    Dim _DefaultLabel As String
    Dim _FormOrLabel As Integer
    Dim _CareSmall As Integer
    Dim _CareMed As Integer
    Dim _CareLg As Integer
    Dim _VarCount As Integer
    Dim _VarAction As Integer
    Dim _FormChange As Integer
    Dim _PrinterName As String
    Dim _DotMatrix As String
    Dim _BarcodePoints As Single
    Dim _BarcodeFont As String
    Dim _PrinterFont1 As String
    Dim _ScreenFont1 As String
    Dim _FontReplacement1 As String
    Dim _ScreenPoints1 As Single
    Dim _PrinterFont2 As String
    Dim _FontReplacement2 As String
    Dim _ScreenPoints2 As Single
    Dim _PrinterFont3 As String
    Dim _FontReplacement3 As String
    Dim _ScreenPoints3 As Single
    Dim _CalVal As Short
    Dim _IntfEnabled As Integer
    Dim _IntfAuth As Integer
    Dim _IntfUid As String
    ''' <summary>
    ''' Holds the interface password as plain text in memory; only the copy in the file, element
    ''' IntPW, is encrypted.
    ''' </summary>
    Dim _IntfPass As String
    Dim _IntfServer As String
    Dim _IntfDB As String
    Dim _IntfExtra As Integer
    Dim _IntfQty As Integer
    Dim _PrintBy As Integer
    Dim _FromRout As String
    Dim _ToRout As String
    Dim _DateType As Integer
    Dim _FromDate As String
    Dim _ToDate As String
    Dim _FromCut As String
    Dim _ToCut As String
    Dim _FromSub As String
    Dim _ToSub As String
    Dim _FromStyle As String
    Dim _ToStyle As String
    Dim _OptExclude As Integer
    Dim _ISelect As Integer
    ''' <summary>
    ''' The three recent-entry fields map to RFile1, RFile2 and RFile3 under ReportsFile, in that
    ''' order.
    ''' </summary>
    Dim _RecentLabel1 As String
    Dim _RecentLabel2 As String
    Dim _RecentLabel3 As String

    Public Sub New()
        ' Only the font, justification, units, default names, printer and calibration values are
        ' reset here. The remaining Defaults, Interface and Report fields keep their type
        ' defaults, so the numeric ones are 0 and strings such as DotMatrix, FontReplacement1,
        ' IntfUid and FromRout are Nothing until ReadOptionsFile or a caller sets them.
        FontName = "" : FontPoints = 0 : FontBold = 0 : FontItalic = 0 : FontUnderline = 0 : Just = 0 : Units = 0 : DefaultForm = "" : DefaultLabel = ""
        PrinterName = "" : BarcodePoints = 0 : BarcodeFont = "" : PrinterFont1 = "" : ScreenFont1 = "" : ScreenPoints1 = 0 : PrinterFont2 = "" : ScreenPoints2 = 0 : PrinterFont3 = "" : ScreenPoints3 = 0 : CalVal = 0
        ' Each recent slot starts with the same placeholder text. UpdateOptionsFile and
        ' UpdateRecent write that text into RFile1 to RFile3 unless a real entry has replaced it.
        RecentLabel1 = "No Recent Files" : RecentLabel2 = "No Recent Files" : RecentLabel3 = "No Recent Files"
    End Sub
    ''' <summary>
    ''' Builds a complete options document containing every element ReadOptionsFile reads, and
    ''' writes it over any existing file. Numeric elements are seeded with "0" and text elements
    ''' with empty strings, so an immediate ReadOptionsFile converts every number without error. For
    ''' example, Points reads back as 0 and rFname as "". Because the labels path is then empty,
    ''' that read reports False.
    ''' </summary>
    Public Function WriteNewOptionsFile() As Boolean
        Dim doc As XDocument = New XDocument(New XDeclaration("1.0", "", Nothing))
        ' The sections are ReportsFile (the two paths and recent entries), Font, Defaults,
        ' Printer, Calibration, Interface and Report. Defaults and Printer both contain a Name
        ' element, so readers and writers always reach them through their parent section. A new
        ' setting needs its element added here, because UpdateOptionsFile and UpdateSelections
        ' only change elements that already exist in the file. A missing element is silently
        ' skipped when written and reads as Nothing.
        doc.Add(New XElement("Options", New XElement("ReportsFile", New XElement("rFname", ""), New XElement("rFsize", ""), New XElement("RFile1", ""), New XElement("RFile2", ""), New XElement("RFile3", "")), New XElement("Font", New XElement("Name", ""), New XElement("Points", "0"), New XElement("Bold", "0"), New XElement("Italic", "0"), New XElement("underline", "0")), New XElement("Defaults", New XElement("Justification", "0"), New XElement("TheoUnits", "0"), New XElement("Name", ""), New XElement("DfltLbl", ""), New XElement("FormsOrLabels", "0"), New XElement("CareSmall", "0"), New XElement("CareMed", "0"), New XElement("CareLg", "0"), New XElement("VarAction", "0"), New XElement("VarCount", "0"), New XElement("FormChange", "0")), New XElement("Printer", New XElement("Name", ""), New XElement("DotMat", ""), New XElement("BarcodeFont", ""), New XElement("BarCodePts", "0"), New XElement("PrntFnt1", ""), New XElement("FntRep", ""), New XElement("ScrnPts", "0"), New XElement("ScrnFnt1", ""), New XElement("PrntFnt2", ""), New XElement("FntRep2", ""), New XElement("ScrnPts2", "0"), New XElement("PrntFnt3", ""), New XElement("FntRep3", ""), New XElement("ScrnPts3", "0")), New XElement("Calibration", New XElement("CalVal", "0")), New XElement("Interface", New XElement("IntEnb", "0"), New XElement("IntAuth", "0"), New XElement("IntUID", ""), New XElement("IntPW", ""), New XElement("IntSvr", ""), New XElement("IntDB", ""), New XElement("IntExt", "0"), New XElement("IntQty", "0"), New XElement("PrntBy", "0")), New XElement("Report", New XElement("FromRout", ""), New XElement("ToRout", ""), New XElement("DTy", "0"), New XElement("FDt", ""), New XElement("ToDt", ""), New XElement("FrmCut", ""), New XElement("ToCut", ""), New XElement("FromSub", ""), New XElement("ToSub", ""), New XElement("FromStyle", ""), New XElement("ToStyle", ""), New XElement("OptionalFields", "0"), New XElement("IsSelect", "0"))))
        Try
            'Overwrites the file if one exists, otherwise creates a new file.
            My.Computer.FileSystem.WriteAllText(ReportGridHelper.OptionsFilePath, doc.ToString(), False)
        Catch ex As DirectoryNotFoundException
            ' When the folder is missing, the data root directory is created and the same text is
            ' written a second time.
            My.Computer.FileSystem.CreateDirectory(CStr(ReportGridHelper.DataRootPath))
            My.Computer.FileSystem.WriteAllText(ReportGridHelper.OptionsFilePath, doc.ToString(), False)
        Catch ex As Exception
            ' Any other write failure only shows a message box, and no further write is attempted.
            MsgBox("Write Failed:", MsgBoxStyle.Critical, "Options File")
        End Try
    End Function
    ''' <summary>
    ''' Loads the existing file and overwrites the Font, Defaults, Printer, Calibration and
    ''' Interface sections and the whole ReportsFile section, then saves it. Values come from the
    ''' current properties and the shared ReportGridHelper paths. The Report section is left
    ''' untouched; UpdateSelections writes that. Nothing is changed or saved unless LabelsFormsPath
    ''' holds text.
    ''' </summary>
    Public Function UpdateOptionsFile() As Boolean
        Try
            Dim doc As XDocument = XDocument.Load(ReportGridHelper.OptionsFilePath)
            ' The query yields the root Options element. Each Elements(...).Elements(...).Value
            ' after it uses the VB XML Value extension, which reads or sets only the first
            ' matching element. When no element matches, a read gives Nothing and a set does
            ' nothing.
            Dim AllRecords = From rc In doc.Elements("Options") Select rc
            If AllRecords Is Nothing Then
                Return False
            End If
            ' XElement.Value cannot be set to Nothing, so the shared graphics path is made empty
            ' before it is written to rFsize. The same guard is applied below to DotMatrix, the
            ' three font replacements and the interface strings, which the constructor leaves as
            ' Nothing.
            If ReportGridHelper.GraphicFilesPath Is Nothing Then ReportGridHelper.GraphicFilesPath = String.Empty
            ' In VB a Nothing string compares equal to "", so both tests reject only an empty or
            ' missing path. In that case no element is changed and the file is not saved.
            If ReportGridHelper.LabelsFormsPath <> "" And Not String.IsNullOrEmpty(ReportGridHelper.LabelsFormsPath) Then
                AllRecords.Elements("ReportsFile").Elements("rFname").Value = ReportGridHelper.LabelsFormsPath
                AllRecords.Elements("ReportsFile").Elements("rFsize").Value = ReportGridHelper.GraphicFilesPath
                AllRecords.Elements("Font").Elements("Name").Value = FontName
                ' CStr here and CSng or CShort in ReadOptionsFile both use the current culture. A
                ' value such as 10.5 therefore round-trips with the same decimal separator as long
                ' as the culture does not change between the write and the read.
                AllRecords.Elements("Font").Elements("Points").Value = CStr(FontPoints)
                AllRecords.Elements("Font").Elements("Bold").Value = CStr(FontBold)
                AllRecords.Elements("Font").Elements("Italic").Value = CStr(FontItalic)
                AllRecords.Elements("Font").Elements("underline").Value = CStr(FontUnderline)
                AllRecords.Elements("Defaults").Elements("Justification").Value = CStr(Just)
                AllRecords.Elements("Defaults").Elements("TheoUnits").Value = CStr(Units)
                AllRecords.Elements("Defaults").Elements("Name").Value = DefaultForm
                AllRecords.Elements("Defaults").Elements("DfltLbl").Value = DefaultLabel
                AllRecords.Elements("Defaults").Elements("FormsOrLabels").Value = CStr(FormOrLabel)
                AllRecords.Elements("Defaults").Elements("CareSmall").Value = CStr(CareSmall)
                AllRecords.Elements("Defaults").Elements("CareMed").Value = CStr(CareMed)
                AllRecords.Elements("Defaults").Elements("CareLg").Value = CStr(CareLg)
                AllRecords.Elements("Defaults").Elements("VarAction").Value = CStr(VarAction)
                AllRecords.Elements("Defaults").Elements("VarCount").Value = CStr(VarCount)
                AllRecords.Elements("Defaults").Elements("FormChange").Value = CStr(FormChange)
                AllRecords.Elements("Printer").Elements("Name").Value = PrinterName
                If DotMatrix Is Nothing Then DotMatrix = ""
                AllRecords.Elements("Printer").Elements("DotMat").Value = DotMatrix
                AllRecords.Elements("Printer").Elements("BarcodeFont").Value = BarcodeFont
                AllRecords.Elements("Printer").Elements("BarCodePts").Value = CStr(BarcodePoints)
                AllRecords.Elements("Printer").Elements("PrntFnt1").Value = PrinterFont1
                If FontReplacement1 Is Nothing Then FontReplacement1 = ""
                AllRecords.Elements("Printer").Elements("FntRep").Value = FontReplacement1
                AllRecords.Elements("Printer").Elements("ScrnPts").Value = CStr(ScreenPoints1)
                AllRecords.Elements("Printer").Elements("ScrnFnt1").Value = ScreenFont1
                AllRecords.Elements("Printer").Elements("PrntFnt2").Value = PrinterFont2
                If FontReplacement2 Is Nothing Then FontReplacement2 = ""
                AllRecords.Elements("Printer").Elements("FntRep2").Value = FontReplacement2
                AllRecords.Elements("Printer").Elements("ScrnPts2").Value = CStr(ScreenPoints2)
                AllRecords.Elements("Printer").Elements("PrntFnt3").Value = PrinterFont3
                If FontReplacement3 Is Nothing Then FontReplacement3 = ""
                AllRecords.Elements("Printer").Elements("FntRep3").Value = FontReplacement3
                AllRecords.Elements("Printer").Elements("ScrnPts3").Value = CStr(ScreenPoints3)
                AllRecords.Elements("Printer").Elements("Name").Value = PrinterName
                AllRecords.Elements("Calibration").Elements("CalVal").Value = CStr(CalVal)
                AllRecords.Elements("Interface").Elements("IntEnb").Value = CStr(IntfEnabled)
                AllRecords.Elements("Interface").Elements("IntAuth").Value = CStr(IntfAuth)
                If IntfUid Is Nothing Then IntfUid = ""
                AllRecords.Elements("Interface").Elements("IntUID").Value = IntfUid
                ' The password goes into the file only in encrypted Base64 form. Encrypt returns
                ' an empty string when IntfPass is Nothing or encryption fails, so this element is
                ' never set to Nothing.
                AllRecords.Elements("Interface").Elements("IntPW").Value = Encrypt(IntfPass)
                If IntfServer Is Nothing Then IntfServer = ""
                AllRecords.Elements("Interface").Elements("IntSvr").Value = IntfServer
                If IntfDB Is Nothing Then IntfDB = ""
                AllRecords.Elements("Interface").Elements("IntDB").Value = IntfDB
                AllRecords.Elements("Interface").Elements("IntExt").Value = CStr(IntfExtra)
                AllRecords.Elements("Interface").Elements("IntQty").Value = CStr(IntfQty)
                AllRecords.Elements("Interface").Elements("PrntBy").Value = CStr(PrintBy)
                ' The recent entries are written here as well as in UpdateRecent, so a full update
                ' also keeps them. Unlike UpdateRecent, this method cannot add an RFile element
                ' that is missing.
                AllRecords.Elements("ReportsFile").Elements("RFile1").Value = RecentLabel1
                AllRecords.Elements("ReportsFile").Elements("RFile2").Value = RecentLabel2
                AllRecords.Elements("ReportsFile").Elements("RFile3").Value = RecentLabel3
                ' The save happens only after every element above has been set. An exception part
                ' way through therefore leaves the file on disk as it was.
                doc.Save(ReportGridHelper.OptionsFilePath)
                doc = Nothing
            End If
        Catch ex As InvalidCastException
            ' A conversion error shows a warning and ends the update, and the method still returns
            ' True. A missing file is passed over without a message and is not created here;
            ' WriteNewOptionsFile creates it.
            MsgBox("Unknown Options File Contents Encountered:" & Chr(13) & "Recovery Attempted" & Chr(13) & Chr(13) & "Please Contact Evroren Technical Support", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Options File (UPDT)")
            Exit Try
        Catch ex As FileNotFoundException
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes only the Report section (the saved selection ranges, date type and two flags) from
    ''' the current properties, then saves the file. XElement.Value does not accept Nothing and the
    ''' constructor leaves FromRout through ToStyle as Nothing. Callers therefore need to give those
    ''' properties string values, or run ReadOptionsFile first, before calling this.
    ''' </summary>
    Public Function UpdateSelections() As Boolean
        Try
            Dim doc As XDocument = XDocument.Load(ReportGridHelper.OptionsFilePath)
            Dim AllRecords = From rc In doc.Elements("Options") Select rc

            If AllRecords Is Nothing Then
                Return False
            End If

            ' Uses the same empty-path test as UpdateOptionsFile: with no labels path, the Report
            ' elements are left as they are.
            If ReportGridHelper.LabelsFormsPath <> "" And ReportGridHelper.LabelsFormsPath <> Nothing Then
                ' Each .Elements(...) inside the With block resolves against the Report elements
                ' under the root, and the Value setter changes only the first match.
                With AllRecords.Elements("Report")
                    .Elements("FromRout").Value = FromRout
                    .Elements("ToRout").Value = ToRout
                    .Elements("DTy").Value = CStr(DateType)
                    .Elements("FDt").Value = FromDate
                    .Elements("ToDt").Value = ToDate
                    .Elements("FrmCut").Value = FromCut
                    .Elements("ToCut").Value = ToCut
                    .Elements("FromSub").Value = FromSub
                    .Elements("ToSub").Value = ToSub
                    .Elements("FromStyle").Value = FromStyle
                    .Elements("ToStyle").Value = ToStyle
                    .Elements("OptionalFields").Value = CStr(OptExclude)
                    .Elements("IsSelect").Value = CStr(ISelect)
                End With
            End If
            ' The save sits outside the path check, so the file is rewritten even when the Report
            ' section was not changed.
            doc.Save(ReportGridHelper.OptionsFilePath)
            doc = Nothing
        Catch ex As InvalidCastException
            MsgBox("Unknown Options File Contents Encountered:" & Chr(13) & "Recovery Attempted" & Chr(13) & Chr(13) & "Please Contact Evroren Technical Support", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Options File (UPDT)")
            Exit Try
        Catch ex As FileNotFoundException
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes the three recent entries into ReportsFile and adds any RFile element the file lacks.
    ''' The new elements are created before the file is loaded so they can be appended inside the
    ''' loop.
    ''' </summary>
    Public Function UpdateRecent() As Boolean
        Dim el As New XElement("RFile1")
        Dim el2 As New XElement("RFile2")
        Dim el3 As New XElement("RFile3")
        Try
            Dim doc As XDocument = XDocument.Load(ReportGridHelper.OptionsFilePath)
            Dim AllRecords = From rc In doc.Elements("Options").Elements("ReportsFile") Select rc
            If AllRecords Is Nothing Then
                Return False
            End If
            ' Iterates over the ReportsFile sections under the root. The file written by
            ' WriteNewOptionsFile has exactly one.
            For Each rc As XElement In AllRecords
                ' Setting Value on a missing RFile1 does nothing, and reading it back then gives
                ' Nothing; that is how a missing element is detected. For example, if a file's
                ' ReportsFile has no RFile2, an empty RFile2 is appended and the second set fills
                ' it with RecentLabel2.
                AllRecords.Elements("RFile1").Value = RecentLabel1
                If AllRecords.Elements("RFile1").Value Is Nothing Then
                    rc.Add(el)
                    AllRecords.Elements("RFile1").Value = RecentLabel1
                End If
                AllRecords.Elements("RFile2").Value = RecentLabel2
                If AllRecords.Elements("RFile2").Value Is Nothing Then
                    rc.Add(el2)
                    AllRecords.Elements("RFile2").Value = RecentLabel2
                End If
                AllRecords.Elements("RFile3").Value = RecentLabel3
                If AllRecords.Elements("RFile3").Value Is Nothing Then
                    rc.Add(el3)
                    AllRecords.Elements("RFile3").Value = RecentLabel3
                End If
            Next
            ' The save writes the document back to the same path, including any elements appended
            ' above.
            doc.Save(ReportGridHelper.OptionsFilePath)
            doc = Nothing
        Catch ex As InvalidCastException
            MsgBox("Unknown Options File Contents Encountered:" & Chr(13) & "Recovery Attempted" & Chr(13) & Chr(13) & "Please Contact Evroren Technical Support", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Options File (UPDT)")
            Exit Try
        Catch ex As FileNotFoundException
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Fills every property from the file, plus the shared LabelsFormsPath, GraphicFilesPath and
    ''' ScreenFontName on ReportGridHelper. The document loads before any assignment, so a missing
    ''' file leaves every property unchanged and the method returns False.
    ''' </summary>
    Public Function ReadOptionsFile() As Boolean
        Try
            Dim AllRecords = From rc In XDocument.Load(ReportGridHelper.OptionsFilePath).Elements("Options") Select rc

            ' The two paths go straight into shared ReportGridHelper state rather than into
            ' properties. UpdateOptionsFile later writes them back from there.
            ReportGridHelper.LabelsFormsPath = AllRecords.Elements("ReportsFile").Elements("rFname").Value
            ReportGridHelper.GraphicFilesPath = AllRecords.Elements("ReportsFile").Elements("rFsize").Value
            FontName = AllRecords.Elements("Font").Elements("Name").Value
            ' Numeric elements must hold text these VB conversions accept. WriteNewOptionsFile
            ' seeds each one with "0", which converts to 0.
            FontPoints = CSng(AllRecords.Elements("Font").Elements("Points").Value)
            FontBold = CShort(AllRecords.Elements("Font").Elements("Bold").Value)
            FontItalic = CShort(AllRecords.Elements("Font").Elements("Italic").Value)
            FontUnderline = CShort(AllRecords.Elements("Font").Elements("underline").Value)
            Just = CShort(AllRecords.Elements("Defaults").Elements("Justification").Value)
            Units = CShort(AllRecords.Elements("Defaults").Elements("TheoUnits").Value)
            DefaultForm = AllRecords.Elements("Defaults").Elements("Name").Value
            DefaultLabel = AllRecords.Elements("Defaults").Elements("DfltLbl").Value
            FormOrLabel = CInt(AllRecords.Elements("Defaults").Elements("FormsOrLabels").Value)
            CareSmall = CInt(AllRecords.Elements("Defaults").Elements("CareSmall").Value)
            CareMed = CInt(AllRecords.Elements("Defaults").Elements("CareMed").Value)
            CareLg = CInt(AllRecords.Elements("Defaults").Elements("CareLg").Value)
            VarAction = CInt(AllRecords.Elements("Defaults").Elements("VarAction").Value)
            VarCount = CInt(AllRecords.Elements("Defaults").Elements("VarCount").Value)
            FormChange = CInt(AllRecords.Elements("Defaults").Elements("FormChange").Value)
            PrinterName = AllRecords.Elements("Printer").Elements("Name").Value
            DotMatrix = AllRecords.Elements("Printer").Elements("DotMat").Value
            BarcodeFont = AllRecords.Elements("Printer").Elements("BarcodeFont").Value
            BarcodePoints = CSng(AllRecords.Elements("Printer").Elements("BarCodePts").Value)
            PrinterFont1 = AllRecords.Elements("Printer").Elements("PrntFnt1").Value
            FontReplacement1 = AllRecords.Elements("Printer").Elements("FntRep").Value
            ScreenPoints1 = CSng(AllRecords.Elements("Printer").Elements("ScrnPts").Value)
            ' ScreenFont1 is also copied to ReportGridHelper.ScreenFontName here. Setting the
            ' ScreenFont1 property anywhere else does not update that shared value.
            ScreenFont1 = AllRecords.Elements("Printer").Elements("ScrnFnt1").Value : ReportGridHelper.ScreenFontName = ScreenFont1
            PrinterFont2 = AllRecords.Elements("Printer").Elements("PrntFnt2").Value
            FontReplacement2 = AllRecords.Elements("Printer").Elements("FntRep2").Value
            ScreenPoints2 = CSng(AllRecords.Elements("Printer").Elements("ScrnPts2").Value)
            PrinterFont3 = AllRecords.Elements("Printer").Elements("PrntFnt3").Value
            FontReplacement3 = AllRecords.Elements("Printer").Elements("FntRep3").Value
            ScreenPoints3 = CSng(AllRecords.Elements("Printer").Elements("ScrnPts3").Value)
            CalVal = CShort(AllRecords.Elements("Calibration").Elements("CalVal").Value)
            IntfEnabled = CInt(AllRecords.Elements("Interface").Elements("IntEnb").Value)
            IntfAuth = CInt(AllRecords.Elements("Interface").Elements("IntAuth").Value)
            IntfUid = AllRecords.Elements("Interface").Elements("IntUID").Value
            ' IntPW holds the Base64 text produced by Encrypt. Decrypt gives an empty password for
            ' an empty element and for any text it cannot decrypt.
            IntfPass = Decrypt(AllRecords.Elements("Interface").Elements("IntPW").Value)
            IntfServer = AllRecords.Elements("Interface").Elements("IntSvr").Value
            IntfDB = AllRecords.Elements("Interface").Elements("IntDB").Value
            IntfExtra = CInt(AllRecords.Elements("Interface").Elements("IntExt").Value)
            PrintBy = CInt(AllRecords.Elements("Interface").Elements("PrntBy").Value)
            FromRout = AllRecords.Elements("Report").Elements("FromRout").Value
            ToRout = AllRecords.Elements("Report").Elements("ToRout").Value
            DateType = CInt(AllRecords.Elements("Report").Elements("DTy").Value)
            FromDate = AllRecords.Elements("Report").Elements("FDt").Value
            ToDate = AllRecords.Elements("Report").Elements("ToDt").Value
            FromCut = AllRecords.Elements("Report").Elements("FrmCut").Value
            ToCut = AllRecords.Elements("Report").Elements("ToCut").Value
            FromSub = AllRecords.Elements("Report").Elements("FromSub").Value
            ToSub = AllRecords.Elements("Report").Elements("ToSub").Value
            FromStyle = AllRecords.Elements("Report").Elements("FromStyle").Value
            ToStyle = AllRecords.Elements("Report").Elements("ToStyle").Value
            OptExclude = CInt(AllRecords.Elements("Report").Elements("OptionalFields").Value)
            ISelect = CInt(AllRecords.Elements("Report").Elements("IsSelect").Value)
            ' The recent entries are read last among the text values. If an RFile element is
            ' missing, the property becomes Nothing and its constructor placeholder is lost.
            RecentLabel1 = AllRecords.Elements("ReportsFile").Elements("RFile1").Value
            RecentLabel2 = AllRecords.Elements("ReportsFile").Elements("RFile2").Value
            RecentLabel3 = AllRecords.Elements("ReportsFile").Elements("RFile3").Value
            ' IntQty is the only element with its own guard. If its text cannot be converted, for
            ' example when the element is empty, IntfQty becomes 0 and loading carries on.
            Try
                IntfQty = CInt(AllRecords.Elements("Interface").Elements("IntQty").Value)
            Catch ex As InvalidCastException
                IntfQty = 0
            End Try
            AllRecords = Nothing
            ' Assigning to the function name sets the result; if this line is not reached, the
            ' Boolean result stays False. The literal text "No Recent File" is treated like an
            ' empty path. For example, a freshly written file has an empty rFname, so every
            ' property loads but the method returns False.
            If ReportGridHelper.LabelsFormsPath <> String.Empty And ReportGridHelper.LabelsFormsPath <> "No Recent File" Then
                ReadOptionsFile = True
            End If
        Catch ex As InvalidOperationException
        Catch ex As FileNotFoundException
        End Try
    End Function
    ''' <summary>
    ''' Encrypts a string with Rijndael, using a key derived from a fixed passphrase and a fixed
    ''' initialization vector, and returns the result as Base64 text. Any failure, including a
    ''' Nothing input rejected by GetBytes, returns "". Decrypt reverses it only while both methods
    ''' use the same passphrase and vector.
    ''' </summary>
    Private Shared Function Encrypt(ByVal valueToEncrypt As String) As String
        Try
            Dim byte_valueToEncrypt As Byte() = Encoding.UTF8.GetBytes(valueToEncrypt)
            ' The key is the UTF-8 bytes of an MD5 hex string. The 32 hex characters become 32
            ' bytes, which RijndaelManaged accepts as a 256-bit key.
            Dim byte_HashVal As Byte() = Encoding.UTF8.GetBytes(CrpHashValue("ENCRYPTION_PASSPHRASE"))
            ' The vector is 16 bytes, matching the default 128-bit block size. It must stay
            ' identical to the array in Decrypt, or stored passwords no longer decrypt.
            Dim byte_iniVector As Byte() = {50, 199, 10, 159, 132, 55, 236, 189, 51, 243, 244, 91, 17, 136, 39, 230}
            Using rija As New RijndaelManaged()
                Using MStream As New MemoryStream()
                    ' RijndaelManaged defaults to CBC mode with PKCS7 padding. The ciphertext is
                    ' the plaintext length rounded up to the next multiple of 16: a 5-byte
                    ' password gives 16 bytes, and a 16-byte one gives 32.
                    Dim ICT As ICryptoTransform = rija.CreateEncryptor(byte_HashVal, byte_iniVector)
                    Dim cstream As New CryptoStream(MStream, ICT, CryptoStreamMode.Write)
                    cstream.Write(byte_valueToEncrypt, 0, byte_valueToEncrypt.Length)
                    ' FlushFinalBlock adds the padding and writes the last block into the memory
                    ' stream. ToArray must come after it, or the final block would be missing.
                    cstream.FlushFinalBlock()
                    ' Base64 turns the ciphertext bytes into plain text that can be stored as an
                    ' XML element value.
                    Dim returnVal As String = Convert.ToBase64String(MStream.ToArray())
                    MStream.Close()
                    cstream.Close()
                    Return returnVal
                End Using
            End Using
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Reverses Encrypt: decodes the Base64, decrypts with the same key and vector, and returns the
    ''' text. Any failure, such as text that is not Base64 or padding that does not check, returns
    ''' "".
    ''' </summary>
    Private Shared Function Decrypt(ByVal valueToDecrypt As String) As String
        Try
            Dim byte_valuetoDecrypt As Byte() = Convert.FromBase64String(valueToDecrypt)
            Dim byte_HashVal As Byte() = Encoding.UTF8.GetBytes(CrpHashValue("ENCRYPTION_PASSPHRASE"))
            Dim byte_iniVector As Byte() = {50, 199, 10, 159, 132, 55, 236, 189, 51, 243, 244, 91, 17, 136, 39, 230}
            ' The output buffer is sized to the ciphertext length. With PKCS7 padding this is
            ' always larger than the plaintext.
            Dim byte_decval As Byte() = New Byte(byte_valuetoDecrypt.Length - 1) {}

            Using rija As New RijndaelManaged()
                Using MStream As New MemoryStream(byte_valuetoDecrypt)
                    Dim ICT As ICryptoTransform = rija.CreateDecryptor(byte_HashVal, byte_iniVector)
                    Dim cstream As New CryptoStream(MStream, ICT, CryptoStreamMode.Read)
                    ' A single Read fills the start of the buffer with the decrypted bytes; the
                    ' padding is removed, and the rest of the buffer stays zero.
                    cstream.Read(byte_decval, 0, byte_decval.Length)
                    MStream.Close()
                    cstream.Close()
                End Using
            End Using

            ' The unused zero bytes decode to NUL characters, which are stripped here. For
            ' example, a 5-byte password fills 5 of the 16 buffer bytes, and the 11 trailing NULs
            ' are removed.
            Return Encoding.UTF8.GetString(byte_decval).Replace(ChrW(0), "")
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the MD5 hash of the input as hexadecimal text, or "" if hashing fails.
    ''' </summary>
    Private Shared Function CrpHashValue(ByVal valuetoHash As String) As String
        Try
            Dim byte_ValueToHash As Byte() = Encoding.UTF8.GetBytes(valuetoHash)
            Dim m As New MD5CryptoServiceProvider()
            ' BitConverter writes uppercase byte pairs separated by dashes, 47 characters for 16
            ' bytes. Removing the dashes leaves the 32-character string used as the key.
            Return Replace(BitConverter.ToString(m.ComputeHash(byte_ValueToHash)), "-", "")
        Catch
            Return ""
        End Try
    End Function
#Region "Options File Properties"
    ''' <summary>
    ''' FontName and the four properties after it map to the Font section. Bold, italic and
    ''' underline are stored as Short numbers written with CStr and read with CShort.
    ''' </summary>
    Public Property FontName() As String
        Get
            Return _FontName
        End Get
        Set(ByVal value As String)
            _FontName = value
        End Set
    End Property
    Public Property FontPoints() As Single
        Get
            Return _FontPoints
        End Get
        Set(ByVal value As Single)
            _FontPoints = value
        End Set
    End Property
    Public Property FontBold() As Short
        Get
            Return _FontBold
        End Get
        Set(ByVal value As Short)
            _FontBold = value
        End Set
    End Property
    Public Property FontItalic() As Short
        Get
            Return _FontItalic
        End Get
        Set(ByVal value As Short)
            _FontItalic = value
        End Set
    End Property
    Public Property FontUnderline() As Short
        Get
            Return _FontUnderline
        End Get
        Set(ByVal value As Short)
            _FontUnderline = value
        End Set
    End Property
    ''' <summary>
    ''' Just and Units map to Justification and TheoUnits in the Defaults section.
    ''' </summary>
    Public Property Just() As Short
        Get
            Return _Just
        End Get
        Set(ByVal value As Short)
            _Just = value
        End Set
    End Property
    Public Property Units() As Short
        Get
            Return _Units
        End Get
        Set(ByVal value As Short)
            _Units = value
        End Set
    End Property
    Public Property DefaultForm() As String
        Get
            Return _DefaultForm
        End Get
        Set(ByVal value As String)
            _DefaultForm = value
        End Set
    End Property
    Public Property DefaultLabel() As String
        Get
            Return _DefaultLabel
        End Get
        Set(ByVal value As String)
            _DefaultLabel = value
        End Set
    End Property
    ''' <summary>
    ''' FormOrLabel maps to the FormsOrLabels element in Defaults.
    ''' </summary>
    Public Property FormOrLabel() As Integer
        Get
            Return _FormOrLabel
        End Get
        Set(ByVal value As Integer)
            _FormOrLabel = value
        End Set
    End Property
    Public Property CareSmall() As Integer
        Get
            Return _CareSmall
        End Get
        Set(ByVal value As Integer)
            _CareSmall = value
        End Set
    End Property
    Public Property CareMed() As Integer
        Get
            Return _CareMed
        End Get
        Set(ByVal value As Integer)
            _CareMed = value
        End Set
    End Property
    Public Property CareLg() As Integer
        Get
            Return _CareLg
        End Get
        Set(ByVal value As Integer)
            _CareLg = value
        End Set
    End Property
    Public Property VarCount() As Integer
        Get
            Return _VarCount
        End Get
        Set(ByVal value As Integer)
            _VarCount = value
        End Set
    End Property
    Public Property VarAction() As Integer
        Get
            Return _VarAction
        End Get
        Set(ByVal value As Integer)
            _VarAction = value
        End Set
    End Property
    Public Property FormChange() As Integer
        Get
            Return _FormChange
        End Get
        Set(ByVal value As Integer)
            _FormChange = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to Printer/Name, which is separate from Defaults/Name (DefaultForm).
    ''' </summary>
    Public Property PrinterName() As String
        Get
            Return _PrinterName
        End Get
        Set(ByVal value As String)
            _PrinterName = value
        End Set
    End Property
    ''' <summary>
    ''' UpdateOptionsFile replaces a Nothing value here with an empty string before writing DotMat.
    ''' </summary>
    Public Property DotMatrix() As String
        Get
            Return _DotMatrix
        End Get
        Set(ByVal value As String)
            _DotMatrix = value
        End Set
    End Property
    Public Property BarcodePoints() As Single
        Get
            Return _BarcodePoints
        End Get
        Set(ByVal value As Single)
            _BarcodePoints = value
        End Set
    End Property
    Public Property BarcodeFont() As String
        Get
            Return _BarcodeFont
        End Get
        Set(ByVal value As String)
            _BarcodeFont = value
        End Set
    End Property
    Public Property PrinterFont1() As String
        Get
            Return _PrinterFont1
        End Get
        Set(ByVal value As String)
            _PrinterFont1 = value
        End Set
    End Property
    Public Property ScreenFont1() As String
        Get
            Return _ScreenFont1
        End Get
        Set(ByVal value As String)
            _ScreenFont1 = value
        End Set
    End Property
    ''' <summary>
    ''' The first replacement maps to FntRep with no number, while the second and third map to
    ''' FntRep2 and FntRep3.
    ''' </summary>
    Public Property FontReplacement1() As String
        Get
            Return _FontReplacement1
        End Get
        Set(ByVal value As String)
            _FontReplacement1 = value
        End Set
    End Property
    ''' <summary>
    ''' The first screen size maps to ScrnPts with no number; the others use ScrnPts2 and ScrnPts3.
    ''' </summary>
    Public Property ScreenPoints1() As Single
        Get
            Return _ScreenPoints1
        End Get
        Set(ByVal value As Single)
            _ScreenPoints1 = value
        End Set
    End Property
    Public Property PrinterFont2() As String
        Get
            Return _PrinterFont2
        End Get
        Set(ByVal value As String)
            _PrinterFont2 = value
        End Set
    End Property
    Public Property FontReplacement2() As String
        Get
            Return _FontReplacement2
        End Get
        Set(ByVal value As String)
            _FontReplacement2 = value
        End Set
    End Property
    Public Property ScreenPoints2() As Single
        Get
            Return _ScreenPoints2
        End Get
        Set(ByVal value As Single)
            _ScreenPoints2 = value
        End Set
    End Property
    Public Property PrinterFont3() As String
        Get
            Return _PrinterFont3
        End Get
        Set(ByVal value As String)
            _PrinterFont3 = value
        End Set
    End Property
    Public Property FontReplacement3() As String
        Get
            Return _FontReplacement3
        End Get
        Set(ByVal value As String)
            _FontReplacement3 = value
        End Set
    End Property
    Public Property ScreenPoints3() As Single
        Get
            Return _ScreenPoints3
        End Get
        Set(ByVal value As Single)
            _ScreenPoints3 = value
        End Set
    End Property
    ''' <summary>
    ''' CalVal is the only value in the Calibration section, read with CShort.
    ''' </summary>
    Public Property CalVal() As Short
        Get
            Return _CalVal
        End Get
        Set(ByVal value As Short)
            _CalVal = value
        End Set
    End Property
    ''' <summary>
    ''' IntfEnabled and the Interface properties after it map to the Interface section, whose IntPW
    ''' element holds the encrypted form of IntfPass.
    ''' </summary>
    Public Property IntfEnabled() As Integer
        Get
            Return _IntfEnabled
        End Get
        Set(ByVal value As Integer)
            _IntfEnabled = value
        End Set
    End Property
    Public Property IntfAuth() As Integer
        Get
            Return _IntfAuth
        End Get
        Set(ByVal value As Integer)
            _IntfAuth = value
        End Set
    End Property
    Public Property IntfUid() As String
        Get
            Return _IntfUid
        End Get
        Set(ByVal value As String)
            _IntfUid = value
        End Set
    End Property
    Public Property IntfPass() As String
        Get
            Return _IntfPass
        End Get
        Set(ByVal value As String)
            _IntfPass = value
        End Set
    End Property
    Public Property IntfServer() As String
        Get
            Return _IntfServer
        End Get
        Set(ByVal value As String)
            _IntfServer = value
        End Set
    End Property
    Public Property IntfDB() As String
        Get
            Return _IntfDB
        End Get
        Set(ByVal value As String)
            _IntfDB = value
        End Set
    End Property
    Public Property IntfExtra() As Integer
        Get
            Return _IntfExtra
        End Get
        Set(ByVal value As Integer)
            _IntfExtra = value
        End Set
    End Property
    ''' <summary>
    ''' Written by UpdateOptionsFile and read with its own fallback to 0 when the IntQty text cannot
    ''' be converted.
    ''' </summary>
    Public Property IntfQty() As Integer
        Get
            Return _IntfQty
        End Get
        Set(ByVal value As Integer)
            _IntfQty = value
        End Set
    End Property
    ''' <summary>
    ''' PrintBy is stored in the Interface section as PrntBy, not in the Report section.
    ''' </summary>
    Public Property PrintBy() As Integer
        Get
            Return _PrintBy
        End Get
        Set(ByVal value As Integer)
            _PrintBy = value
        End Set
    End Property
    ''' <summary>
    ''' FromRout and the Report properties through ISelect are written only by UpdateSelections,
    ''' never by UpdateOptionsFile.
    ''' </summary>
    Public Property FromRout() As String
        Get
            Return _FromRout
        End Get
        Set(ByVal value As String)
            _FromRout = value
        End Set
    End Property
    Public Property ToRout() As String
        Get
            Return _ToRout
        End Get
        Set(ByVal value As String)
            _ToRout = value
        End Set
    End Property
    ''' <summary>
    ''' DateType is stored as DTy; FromDate and ToDate are kept as text in FDt and ToDt and are not
    ''' parsed here.
    ''' </summary>
    Public Property DateType() As Integer
        Get
            Return _DateType
        End Get
        Set(ByVal value As Integer)
            _DateType = value
        End Set
    End Property
    Public Property FromDate() As String
        Get
            Return _FromDate
        End Get
        Set(ByVal value As String)
            _FromDate = value
        End Set
    End Property
    Public Property ToDate() As String
        Get
            Return _ToDate
        End Get
        Set(ByVal value As String)
            _ToDate = value
        End Set
    End Property
    Public Property FromCut() As String
        Get
            Return _FromCut
        End Get
        Set(ByVal value As String)
            _FromCut = value
        End Set
    End Property
    Public Property ToCut() As String
        Get
            Return _ToCut
        End Get
        Set(ByVal value As String)
            _ToCut = value
        End Set
    End Property
    Public Property FromSub() As String
        Get
            Return _FromSub
        End Get
        Set(ByVal value As String)
            _FromSub = value
        End Set
    End Property
    Public Property ToSub() As String
        Get
            Return _ToSub
        End Get
        Set(ByVal value As String)
            _ToSub = value
        End Set
    End Property
    Public Property FromStyle() As String
        Get
            Return _FromStyle
        End Get
        Set(ByVal value As String)
            _FromStyle = value
        End Set
    End Property
    Public Property ToStyle() As String
        Get
            Return _ToStyle
        End Get
        Set(ByVal value As String)
            _ToStyle = value
        End Set
    End Property
    ''' <summary>
    ''' OptExclude maps to the OptionalFields element.
    ''' </summary>
    Public Property OptExclude() As Integer
        Get
            Return _OptExclude
        End Get
        Set(ByVal value As Integer)
            _OptExclude = value
        End Set
    End Property
    ''' <summary>
    ''' ISelect maps to the IsSelect element.
    ''' </summary>
    Public Property ISelect() As Integer
        Get
            Return _ISelect
        End Get
        Set(ByVal value As Integer)
            _ISelect = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as the constructor placeholder, is written by both UpdateOptionsFile and
    ''' UpdateRecent, and is read back from RFile1.
    ''' </summary>
    Public Property RecentLabel1() As String
        Get
            Return _RecentLabel1
        End Get
        Set(ByVal value As String)
            _RecentLabel1 = value
        End Set
    End Property
    Public Property RecentLabel2() As String
        Get
            Return _RecentLabel2
        End Get
        Set(ByVal value As String)
            _RecentLabel2 = value
        End Set
    End Property
    Public Property RecentLabel3() As String
        Get
            Return _RecentLabel3
        End Get
        Set(ByVal value As String)
            _RecentLabel3 = value
        End Set
    End Property
#End Region
End Class
