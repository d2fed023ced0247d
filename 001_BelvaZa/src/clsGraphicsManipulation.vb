' Builds RTF text that embeds a GDI+ image as a hex-encoded Windows metafile picture, and merges
' or rescales bitmaps. InsertImage joins a fixed RTF header, a \pict header from PictString and
' the metafile hex from MetaHexString, then closes the groups. Callers must set gContext and
' gCContext before InsertImage. ResizeImage must have run earlier, because it stores the
' resolution that PictString divides by in ReportGridHelper.ImageDpi.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports App.Reporting
Public Class clsGraphicsManipulation
#Region "Enumerators "

    Private Enum HexDigit As Integer
        Zero = 0
        One = 1
        Two = 2
        Three = 3
        Four = 4
        Five = 5
        Six = 6
        Seven = 7
        Eight = 8
        Nine = 9
        Ten = 10
        Eleven = 11
        Twelve = 12
        Thirteen = 13
        Fourteen = 14
        Fifteen = 15
    End Enum
    ''' <summary>
    ''' The values are single bits, so several options can be combined with Or; only Default is
    ''' passed in this class.
    ''' </summary>
    Private Enum EmfToWmfFlags As Integer
        [Default] = 0
        EmbedEmf = 1
        IncludePlaceable = 2
        NoXorClip = 4
    End Enum
#End Region

#Region "Interop Calls"
    ''' <summary>
    ''' Called twice in MetaHexString: with a zero size and no buffer it returns the byte count
    ''' needed, and with a buffer it fills it with the converted metafile.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("gdiplus.dll", EntryPoint:="GdipEmfToWmfBits")> _
    Private Shared Function GdipEmfToWmfBits(ByVal _hEmf As IntPtr, ByVal _bufferSize As UInteger, ByVal _buffer As Byte(), ByVal _mappingMode As Int32, ByVal _flags As EmfToWmfFlags) As UInteger
    End Function
#End Region

#Region "Local Variables"


    Private _corelgraphicscontext As Graphics
    Private _imageone As Image
    Private _imagetwo As Image
    Private _imageorientation As Short

    Private _calval As Long
    Private _linespacing As Integer
    ''' <summary>
    ''' Each "}" closes one group: the \pict group opened in PictString and the document group
    ''' opened by the header.
    ''' </summary>
    Private _rtffooterstring As String = "}}"
    ''' <summary>
    ''' Declares RTF version 1, ANSI text in code page 1252, font 0 as the default and language
    ''' 1033.
    ''' </summary>
    Private Const _rtfheaderstring As String = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033"
    Private ReadOnly _rtfstring As String
    ''' <summary>
    ''' GDI mapping mode 8 is MM_ANISOTROPIC, so the converted metafile can be scaled independently
    ''' in x and y.
    ''' </summary>
    Private Const MM_ANISOTROPIC As Integer = &H8
    Private Const _rtflinkstring As String = "UNKNOWN"
    Private Const HMM_PER_INCH As Integer = 2540
    Private Const TWIPS_PER_INCH As Integer = 1440
    Private _gdicontext As Graphics
#End Region

#Region "Properties"
    Public Property gContext As Graphics
        Get
            Return _gdicontext
        End Get
        Set(ByVal value As Graphics)
            _gdicontext = value
        End Set
    End Property

    Public ReadOnly Property RTFString As String
        Get
            Return _rtfstring
        End Get
    End Property

    Public Property gCContext As Graphics
        Get
            Return _corelgraphicscontext
        End Get
        Set(ByVal value As Graphics)
            _corelgraphicscontext = value
        End Set
    End Property

    Public Property firstImage As Image
        Get
            Return _imageone
        End Get
        Set(ByVal value As Image)
            _imageone = value
        End Set
    End Property
    Public Property secondImage As Image
        Get
            Return _imagetwo
        End Get
        Set(ByVal value As Image)
            _imagetwo = value
        End Set
    End Property

    Public WriteOnly Property imageOrientation As Short
        Set(ByVal value As Short)
            _imageorientation = value
        End Set
    End Property

    Public Property CalVal As Long
        Get
            Return _calval
        End Get
        Set(ByVal value As Long)
            _calval = value
        End Set
    End Property

    Public Property LineSpacing As Integer
        Get
            Return _linespacing
        End Get
        Set(ByVal value As Integer)
            _linespacing = value
        End Set
    End Property
#End Region

#Region "Methods & Functions"
#Region "RTF Handling Functions"
    ''' <summary>
    ''' The parts must stay in this order: the picture properties come before the hex data inside
    ''' the same \pict group.
    ''' </summary>
    Public Function InsertImage(ByVal _image As Image) As String
        Dim _mystringbuilder As StringBuilder = New StringBuilder()
        _mystringbuilder.Append(_rtfheaderstring)
        _mystringbuilder.Append(PictString(_image))
        _mystringbuilder.Append(MetaHexString(_image))
        _mystringbuilder.Append(_rtffooterstring)
        Return _mystringbuilder.ToString()
    End Function

    Private Function PictString(ByVal _image As Image) As String
        Dim _myrtfimageheader As StringBuilder = New StringBuilder()
        ' Records the screen resolution of gContext for ReportGridHelper; if gContext was never
        ' set, this line throws.
        ReportGridHelper.ScreenDpiX = _gdicontext.DpiX
        ReportGridHelper.ScreenDpiY = _gdicontext.DpiY

        Dim _imageWidth As Integer = _image.Width
        Dim _imageHeight As Integer = _image.Height
        ' The goal size is in twips: 1440 * pixels / ImageDpi, so 200 pixels at 96 gives
        ' 3000. ResizeImage sets ImageDpi to the image's horizontal resolution. If
        ' ImageDpi is zero, the quotient is infinite and the conversion to Integer throws.
        Dim _imageWidthInTwips As Integer = TWIPS_PER_INCH * _imageWidth / ReportGridHelper.ImageDpi
        Dim _imageHeightInTwips As Integer = TWIPS_PER_INCH * _imageHeight / ReportGridHelper.ImageDpi

        ' picw and pich carry the raw pixel size. picwgoal and pichgoal carry the display size in
        ' twips, computed above.
        _myrtfimageheader.Append("{\pict\wmetafile8")
        _myrtfimageheader.Append("\picw")
        _myrtfimageheader.Append(_imageWidth)
        _myrtfimageheader.Append("\pich")
        _myrtfimageheader.Append(_imageHeight)
        _myrtfimageheader.Append("\picwgoal")
        _myrtfimageheader.Append(_imageWidthInTwips)
        _myrtfimageheader.Append("\pichgoal")
        _myrtfimageheader.Append(_imageHeightInTwips)
        _myrtfimageheader.Append("\sl6 ")

        ' Every call resets LineSpacing to zero, whatever the caller set.
        _linespacing = 0

        Return _myrtfimageheader.ToString()
    End Function


    ''' <summary>
    ''' Records the image into an enhanced metafile, converts that to WMF bytes, and returns each
    ''' byte as two lowercase hex digits, so 1000 bytes give 2000 characters.
    ''' </summary>
    Private Function MetaHexString(ByVal _image As Image) As String
        Dim hexstring As StringBuilder = New StringBuilder()
        Dim mfimage As Metafile = Nothing
        Dim s As MemoryStream = New MemoryStream()
        Dim GdiContext As Graphics = Nothing
        Try
            hexstring = New StringBuilder()
            s = New MemoryStream()
            GdiContext = _corelgraphicscontext


            ' The Using block disposes the Graphics held in gCContext, so that property needs a
            ' fresh Graphics before the next call. Its device context only serves as the reference
            ' for the metafile's resolution.
            Using GdiContext
                Dim hdc As IntPtr = GdiContext.GetHdc()
                mfimage = New Metafile(s, hdc)
                GdiContext.ReleaseHdc(hdc)
            End Using


            ' Recording into the metafile ends when this Graphics is disposed, so the Using block
            ' has to close before GetHenhmetafile is called.
            GdiContext = Graphics.FromImage(mfimage)
            Using (GdiContext)
                GdiContext.DrawImage(_image, New Rectangle(0, 0, _image.Width, _image.Height))
            End Using

            Dim hEnhMetaFile As IntPtr = mfimage.GetHenhmetafile

            ' This first call only sizes the buffer. The second call repeats the arguments with
            ' the allocated array to receive the bytes.
            Dim bufferSize As UInt32 = GdipEmfToWmfBits(hEnhMetaFile, 0, Nothing, MM_ANISOTROPIC, EmfToWmfFlags.Default)
            Dim buffer() As Byte = New Byte(bufferSize - 1) {}
            Dim convertedSize As UInt32 = GdipEmfToWmfBits(hEnhMetaFile, bufferSize, buffer, MM_ANISOTROPIC, EmfToWmfFlags.Default)

            Dim i As UInt32
            For i = 0 To buffer.Length - 1
                hexstring.Append(String.Format("{0:x2}", buffer(i)))
            Next

            Return hexstring.ToString()
        Finally
            GdiContext.Dispose()
            mfimage.Dispose()
            s.Close()

        End Try
    End Function


    ''' <summary>
    ''' Strips every "\pard " control word together with its trailing space; text without it is
    ''' returned unchanged.
    ''' </summary>
    Private Shared Function RTFRemove(ByVal _rtfstr As String) As String

        Return _rtfstr.Replace("\pard ", "")

    End Function

#End Region

#Region "Non-RTF Handling"
    ''' <summary>
    ''' Places imageOne at the left and Imagetwo to its right on one canvas. The canvas width is the
    ''' sum of the widths and its height is the larger height, so 100x50 and 80x70 give 180x70. It
    ''' returns Nothing when Imagetwo is Nothing.
    ''' </summary>
    Public Function MergeImages(ByVal imageOne As Image, ByVal Imagetwo As Image, ByVal Orientation As Short) As Image
        If Imagetwo Is Nothing Then
            MergeImages = Nothing
        Else

            Dim canvasWidth As Integer
            Dim canvasHeight As Integer

            Try
                canvasWidth = imageOne.Width + Imagetwo.Width
            Catch npe As NullReferenceException
                canvasWidth = Imagetwo.Width
            End Try

            Try
                If imageOne.Height >= Imagetwo.Height Then
                    canvasHeight = imageOne.Height
                Else
                    canvasHeight = Imagetwo.Height
                End If

            Catch npe As NullReferenceException
                canvasHeight = Imagetwo.Height
            End Try

            Dim imagethree As Bitmap = New Bitmap(canvasWidth, canvasHeight)
            Dim finalimage As Graphics = Graphics.FromImage(imagethree)

            finalimage.CompositingQuality = CompositingQuality.HighQuality
            finalimage.SmoothingMode = SmoothingMode.HighQuality
            finalimage.InterpolationMode = InterpolationMode.HighQualityBicubic


            Try
                Dim myre As Rectangle = New Rectangle(0, 0, imageOne.Width, imageOne.Height)
                finalimage.DrawImage(imageOne, myre, myre, GraphicsUnit.Pixel)
            Catch npe As NullReferenceException
            End Try
            Try

                ' If imageOne is Nothing, this line throws, and the handler below draws Imagetwo
                ' at the origin instead.
                Dim myrect As Rectangle = New Rectangle(imageOne.Width, 0, Imagetwo.Width, Imagetwo.Height)
                Dim myrect2 As Rectangle = New Rectangle(0, 0, Imagetwo.Width, Imagetwo.Height)
                finalimage.DrawImage(Imagetwo, myrect, myrect2, GraphicsUnit.Pixel)
            Catch npe As NullReferenceException
                Dim myrect2 As Rectangle = New Rectangle(0, 0, Imagetwo.Width, Imagetwo.Height)
                finalimage.DrawImage(Imagetwo, myrect2, myrect2, GraphicsUnit.Pixel)
            End Try

            ' Runs after both images are drawn, so white pixels from either source become
            ' transparent.
            imagethree.MakeTransparent(Color.White)
            MergeImages = imagethree
            finalimage.Dispose()
        End If

    End Function

    ''' <summary>
    ''' The factors are ByRef, so a zero factor is replaced by 1 in the caller's variable as well.
    ''' For example, 200x100 with factors 1.5 and 0 gives 300x100, and the caller's heightFactor
    ''' becomes 1.
    ''' </summary>
    Public Shared Function ResizeImage(ByRef oldImage As Image, ByRef widthFactor As Single, ByRef heightFactor As Single) As Bitmap
        Try
            If widthFactor = 0 Then
                widthFactor = 1
            End If
            If heightFactor = 0 Then
                heightFactor = 1
            End If
            ' A side effect that PictString depends on: the twips goal size there is computed from
            ' this horizontal resolution.
            ReportGridHelper.ImageDpi = oldImage.HorizontalResolution
            ' CInt rounds to the nearest integer, with halves going to the even number. A factor
            ' small enough to round a side to 0 makes the Bitmap constructor throw
            ' ArgumentException.
            Dim newImage As Bitmap = New Bitmap(CInt(oldImage.Width * widthFactor), CInt(oldImage.Height * heightFactor))
            Dim newr As Rectangle = New Rectangle(0, 0, newImage.Width, newImage.Height)
            Dim oldr As Rectangle = New Rectangle(0, 0, oldImage.Width, oldImage.Height)

            Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(newImage)

            g.CompositingQuality = CompositingQuality.HighQuality
            g.SmoothingMode = SmoothingMode.HighQuality
            g.InterpolationMode = InterpolationMode.HighQualityBicubic

            g.DrawImage(oldImage, newr, oldr, GraphicsUnit.Pixel)
            Return newImage
        Catch ae As ArgumentException
            MsgBox("There was an issue encountered while resizing the images", MsgBoxStyle.Critical, "Image Error")
            Return Nothing
        Catch npe As NullReferenceException
            MsgBox("There was an memory error encountered while resizing the images," & vbNewLine _
                                          & "Please close other versions of  Calrelin Pro or other applications and try again", _
                                          MsgBoxStyle.Critical, "Memory Error")
            Return Nothing
        End Try


    End Function

#End Region
#End Region

End Class
