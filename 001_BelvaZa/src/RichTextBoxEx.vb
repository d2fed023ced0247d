' Extends the rich text box so that its contents can be printed page by page and so that character
' formatting of the current selection can be changed through native edit-control messages.
' Printing works by copying a range structure into unmanaged memory and sending it to the
' control's window handle. The control returns the next character index, so FormatRange is called
' once per page, and FormatRangeDone is sent after the last page. Each formatting setter fills a
' CharFormat whose Mask names the only attributes to change, and sends it for the selection.
Imports System.Runtime.InteropServices

Public Class RichTextBoxEx
    Inherits System.Windows.Forms.RichTextBox


    <StructLayout(LayoutKind.Sequential)> _
    Private Structure CharRange
        Public Min As Integer
        Public Max As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure NativeRect
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure FormatRangeData
        Public Hdc As IntPtr
        Public HdcTarget As IntPtr
        Public RenderRect As NativeRect
        Public PageRect As NativeRect
        Public Range As CharRange
    End Structure

    ''' <summary>
    ''' The Mask bits say which fields the control reads. Fields whose bits are clear are ignored,
    ''' so a zeroed Height or Effects does not reset anything.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure CharFormat
        Public Size As Integer
        Public Mask As UInt32
        Public Effects As UInt32
        Public Height As Int32
        Public Offset As Int32
        Public TextColor As Int32
        Public CharSet As Byte
        Public PitchAndFamily As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> _
        Public FaceName() As Char
    End Structure

    Private Const WM_USER As Int32 = &H400
    Private Const EM_FORMATRANGE As Int32 = WM_USER + 57
    Private Const EM_GETCHARFORMAT As Int32 = WM_USER + 58
    Private Const EM_SETCHARFORMAT As Int32 = WM_USER + 68
    Private Const EM_DISPLAYBAND As Int32 = WM_USER + 51

    Private SCF_SELECTION As Integer = &H1
    Private SCF_WORD As Integer = &H2
    Private SCF_ALL As Integer = &H4

    Private Const CFM_BOLD As Long = &H1
    Private Const CFM_ITALIC As Long = &H2
    Private Const CFM_UNDERLINE As Long = &H4
    Private Const CFM_STRIKEOUT As Long = &H8
    Private Const CFM_PROTECTED As Long = &H10
    Private Const CFM_LINK As Long = &H20
    Private Const CFM_SIZE As Long = &H80000000L
    Private Const CFM_COLOR As Long = &H40000000
    Private Const CFM_FACE As Long = &H20000000
    Private Const CFM_OFFSET As Long = &H10000000
    Private Const CFM_CHARSET As Long = &H8000000

    Private Const CFE_BOLD As Long = &H1
    Private Const CFE_ITALIC As Long = &H2
    Private Const CFE_UNDERLINE As Long = &H4
    Private Const CFE_STRIKEOUT As Long = &H8
    Private Const CFE_PROTECTED As Long = &H10
    Private Const CFE_LINK As Long = &H20
    Private Const CFE_AUTOCOLOR As Long = &H40000000

    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Private Shared Function SendMessage( _
ByVal hWnd As IntPtr, ByVal Msg As Int32, _
ByVal wParam As Int32, ByVal lParam As IntPtr) As Int32
    End Function

    ''' <summary>
    ''' With scrollbars off, double buffering on and a transparent back color allowed, together with
    ''' the empty background paint and the extended style below, whatever lies behind the control
    ''' shows through it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.ScrollBars = RichTextBoxScrollBars.None
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

    End Sub

    ''' <summary>
    ''' The base background paint is left out on purpose, so the area behind the text is never
    ''' filled with the back color.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' required to add extended style
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' printableArea is the page's printable area and labelArea the label to render into, each
    ''' indexed top, bottom, left, right as the printing routine fills them. Both need at least
    ''' four elements. When measureOnly is
    ''' set, wParam 0 measures without drawing. The result is the first character that did not fit, which the caller passes
    ''' as the next charFrom for the following page.
    ''' </summary>
    Public Function FormatRange( _
       ByVal measureOnly As Boolean, _
       ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
       ByVal charFrom As Integer, ByVal charTo As Integer, _
       ByVal printableArea() As Integer, ByVal labelArea() As Integer _
       ) As Object
        Dim fr As FormatRangeData
        fr.Range.Min = charFrom
        fr.Range.Max = charTo


        ' Between GetHdc and the matching ReleaseHdc, e.Graphics must not be used for drawing, so
        ' the handle is released only after the message returns.
        Dim hdc As IntPtr = e.Graphics.GetHdc
        Dim rectPage As System.Drawing.RectangleF = e.PageSettings.PrintableArea


        '.Set printable area for rendering calculation

        fr.Hdc = hdc
        ' The same printer context serves for both measuring and rendering, so line breaks
        ' measured on it match what is drawn.
        fr.HdcTarget = hdc
        ' The native message reads these rectangles in twips, so the caller's arrays must already
        ' hold twip values.
        fr.RenderRect.Bottom = labelArea(1)
        fr.RenderRect.Right = labelArea(3)
        fr.RenderRect.Top = labelArea(0)
        fr.RenderRect.Left = labelArea(2)


        '.set page print rect
        fr.PageRect.Bottom = printableArea(1)
        fr.PageRect.Right = printableArea(3)
        fr.PageRect.Top = printableArea(0)
        fr.PageRect.Left = printableArea(2)

        Dim lParam As IntPtr
        Dim wParam As Integer

        If measureOnly Then
            wParam = 0
        Else
            wParam = 1
        End If

        ' The message takes a pointer, so the structure is copied to unmanaged memory and freed
        ' after the message returns.
        lParam = Marshal.AllocCoTaskMem(Marshal.SizeOf(fr))
        Marshal.StructureToPtr(fr, lParam, False)

        '.Render the text (wParam 1), or only measure it (wParam 0)
        Dim res As Integer = SendMessage(Handle, _
       EM_FORMATRANGE, wParam, lParam)

        Marshal.FreeCoTaskMem(lParam)

        e.Graphics.ReleaseHdc(hdc)
        '.Return the character position after the last rendered character
        Return res
    End Function

    Private Function GetTwipPoint(ByVal x As Integer) As Integer
        ' Converts hundredths of an inch to twips, at 1440 per inch. For example, 100 becomes 1440
        ' and 5 becomes 72.
        Return Convert.ToInt32(x * 14.4)
    End Function

    ''' <summary>
    ''' A null lParam tells the control to drop the formatting data it cached during the FormatRange
    ''' calls. Send it once after the final page has been printed.
    ''' </summary>
    Public Sub FormatRangeDone()
        Dim ptr As New IntPtr(0)
        Dim res As Integer = SendMessage(Handle, _
       EM_FORMATRANGE, 0, ptr)
    End Sub

#Region "Selection Styles"

    Public Function SetSelectionFont(ByVal face As String) As Boolean
        Dim fmt As New CharFormat()
        ' Size must be the marshalled structure size so that the control knows which structure
        ' layout it was given.
        fmt.Size = Marshal.SizeOf(fmt)
        fmt.Mask = Convert.ToUInt32(CFM_FACE)
        fmt.FaceName = New [Char](0 To 32) {}
        ' At most 31 characters are copied, so the last slot of the 32-character native buffer
        ' stays zero as the terminator. A 40-character name keeps only its first 31 characters.
        face.CopyTo(0, fmt.FaceName, 0, Math.Min(31, face.Length))

        Dim lParam As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(fmt))
        Marshal.StructureToPtr(fmt, lParam, False)

        If SendMessage(Handle, EM_SETCHARFORMAT, SCF_SELECTION, lParam) = 0 Then
            ' SEND failed
            Return True
        Else
            Return False
        End If
    End Function

    Public Function SetSelectionSize(ByVal size As Integer) As Boolean
        Dim fmt As New CharFormat()
        fmt.Size = Marshal.SizeOf(fmt)
        fmt.Mask = Convert.ToUInt32(CFM_SIZE)
        ' Height is given in twips, at 20 per point, so a size of 12 is sent as 240.
        fmt.Height = size * 20
        Dim lParam As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(fmt))
        Marshal.StructureToPtr(fmt, lParam, False)

        If SendMessage(Handle, EM_SETCHARFORMAT, SCF_SELECTION, lParam) = 0 Then
            ' SEND failed
            Return True
        Else
            Return False
        End If
    End Function


    Public Function SetSelectionBold(ByVal bold As Boolean) As Boolean
        If bold Then
            ' Each toggle passes the attribute's mask bit. The effect bit is set to turn the
            ' attribute on and is zero to turn it off.
            Return SetSelectionStyle(CFM_BOLD, CFE_BOLD)
        Else
            Return SetSelectionStyle(CFM_BOLD, 0)
        End If
    End Function

    Public Function SetSelectionItalic(ByVal italic As Boolean) As Boolean
        If italic Then
            Return SetSelectionStyle(CFM_ITALIC, CFE_ITALIC)
        Else
            Return SetSelectionStyle(CFM_ITALIC, 0)
        End If
    End Function

    Public Function SetSelectionUnderlined(ByVal underlined As Boolean) As Boolean
        If underlined Then
            Return SetSelectionStyle(CFM_UNDERLINE, CFE_UNDERLINE)
        Else
            Return SetSelectionStyle(CFM_UNDERLINE, 0)
        End If
    End Function


    ''' <summary>
    ''' Only the attribute named in mask is changed. For example, SetSelectionBold(False) sends mask
    ''' 1 and effect 0, which removes bold while italic and underline on the same text stay as they
    ''' were, because their mask bits are clear.
    ''' </summary>
    Private Function SetSelectionStyle(ByVal mask As Integer, ByVal effect As Integer) As Boolean
        Dim cf As New CharFormat()
        cf.Size = Marshal.SizeOf(cf)
        cf.Mask = Convert.ToUInt32(mask)
        cf.Effects = Convert.ToUInt32(effect)

        Dim charFormatPtr As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(cf))
        Marshal.StructureToPtr(cf, charFormatPtr, False)

        If SendMessage(Handle, EM_SETCHARFORMAT, SCF_SELECTION, charFormatPtr) = 0 Then
            ' SEND failed
            Return True
        Else
            Return False
        End If
    End Function

#End Region

End Class
