' Runs a modal dialog that loads an image file, shows its size in the user's chosen unit, and on
' OK inserts a scaled copy as RTF into the main form's rich text box. Picking a file must come
' first: it sets PicFileName, the image DPI and the shown size, and enables the size boxes and OK.
' The aspect multipliers are shared by the key, leave and checkbox handlers, so an edit to one
' size box rewrites the other. OK reads the typed sizes against the shown sizes to get scale
' factors, resizes, converts and closes the form.
Imports System.Windows.Forms
Imports App.Reporting

Public Class frmPicturePanel
    ''' <summary>
    ''' Pixel size of the loaded image, read by GetUnscaledDim.
    ''' </summary>
    Private ImageRawHeight As Double
    Private ImageRawWidth As Double
    ''' <summary>
    ''' A named VB Format style, so values appear with no thousands separator.
    ''' </summary>
    Private FormatString As String = "General Number"

    Private PicFileName As String
    Private PictureFolder As String
    ''' <summary>
    ''' Aspect ratios that turn one typed size into the other; both are 1 when proportional sizing
    ''' is off.
    ''' </summary>
    Private MultiplierWidth As Double
    Private MultiplierHeight As Double
    Private UnitsPerInch As Double

    Private myUserOptionsFile As New clsUserOptionsFile

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Follows the system icon-title font, and the preference handler below reapplies it after
        ' window setting changes.
        Me.Font = SystemFonts.IconTitleFont

        ' Units is read whether or not the file was read.
        myUserOptionsFile.ReadOptionsFile()
        ' UnitsPerInch turns inches into the display unit: 0 is inches (1), 1 is centimetres
        ' (2.54), 2 is millimetres (25.4). Any other value leaves it at 0.
        Select Case myUserOptionsFile.Units
            Case enumUnits.Inches : UnitsPerInch = 1
            Case enumUnits.Centimeters : UnitsPerInch = 2.54
            Case enumUnits.Millimeters : UnitsPerInch = 25.4
        End Select

    End Sub
    ''' <summary>
    ''' Only Window-category changes refresh the font; other categories are ignored.
    ''' </summary>
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As System.Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub
    ''' <summary>
    ''' Sets the folder the open-file dialog starts in.
    ''' </summary>
    Public WriteOnly Property PictureDirectory() As String
        Set(ByVal value As String)
            PictureFolder = value
        End Set
    End Property
    Public Function ShowForm() As DialogResult
        Return ShowDialog()
    End Function
    ''' <summary>
    ''' Converts pixels to the display unit through the image DPI. For example, 300 px at 100 dpi in
    ''' centimetres shows 2.54 * 300 / 100 = 7.62.
    ''' </summary>
    Private Sub GetUnscaledDim()
        ImageRawHeight = PictureBox1.Image.Height
        ImageRawWidth = PictureBox1.Image.Width

        ImageHeight.Text = (UnitsPerInch * ImageRawHeight / ReportGridHelper.ImageDpi).ToString("0.00")
        ImageWidth.Text = (UnitsPerInch * ImageRawWidth / ReportGridHelper.ImageDpi).ToString("0.00")

    End Sub
    Private Sub ButtonGetImage_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGetImage.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.InitialDirectory = PictureFolder
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Try
                PictureBox1.Load(OpenFileDialog1.FileName)
                PicFileName = OpenFileDialog1.FileName
                ' CInt rounds the horizontal resolution to whole dots per inch, and this must be
                ' set before GetUnscaledDim divides by it.
                ReportGridHelper.ImageDpi = CInt(PictureBox1.Image.HorizontalResolution)
                GetUnscaledDim()
                ImageNewHeight.Enabled = True
                ImageNewWidth.Enabled = True
                ButtonOK.Enabled = True
            Catch ioex As InvalidOperationException
                MessageBox.Show("File type must be .gif, .jpg, .emf. .png, .wmf, or .bmp", "Calrelinv Advanced Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch argex As ArgumentException
                MessageBox.Show("The file you attempted to import is not an accepted file format." _
                                                               & vbCrLf & vbCrLf _
                                                               & "Sorry for the inconvenience.", _
                                                               "Calrelinv Advanced Error", _
                                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' These multipliers are set even when the load failed, so they depend on whatever
            ' PicFileName held before.
            If CheckBoxProportional.Checked Then
                MultiplierHeight = CalculateMultiplier("vert")
                MultiplierWidth = CalculateMultiplier("horiz")
            Else
                MultiplierWidth = 1
                MultiplierHeight = 1
            End If
            Me.Cursor = Cursors.Default
        End If
        OpenFileDialog1.Dispose()
    End Sub
    ''' <summary>
    ''' Reopens PicFileName to get the aspect ratio. For an 800 x 600 image, "vert" gives 0.75 and
    ''' any other key gives about 1.333. Any failure, including a missing file name, is swallowed
    ''' and the function returns 0.
    ''' </summary>
    Private Function CalculateMultiplier(asWhich As String) As Double
        Try
            Dim myImage As Image = Image.FromFile(PicFileName)
            Dim imageHeight As Single = myImage.Height
            Dim imageWidth As Single = myImage.Width
            Select Case asWhich
                Case "vert"
                    Return imageHeight / imageWidth
                Case Else
                    Return imageWidth / imageHeight
            End Select

        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Shows the new-size inputs only when the user asks for a specified size rather than actual
    ''' size.
    ''' </summary>
    Private Sub RadioButtonSpecified_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonSpecified.CheckedChanged
        With RadioButtonSpecified
            WidthLabel.Visible = .Checked
            HeightLabel.Visible = .Checked
            ImageNewHeight.Visible = .Checked
            ImageNewWidth.Visible = .Checked
            CheckBoxProportional.Visible = .Checked
        End With
    End Sub


    ''' <summary>
    ''' Non-numeric input gives an empty string rather than an error.
    ''' </summary>
    Private Function FormatToString(asString As String) As String
        If IsNumeric(asString) Then
            Return Format(CSng(asString), FormatString)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Enter or Tab commits the height and, only while proportional is checked, derives the width.
    ''' With an 800 x 600 image, a height of 3 gives a width of 4.
    ''' </summary>
    Private Sub ImageNewHeight_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ImageNewHeight.KeyDown
        'NB tab was added for Laptop users
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If CheckBoxProportional.Checked And IsNumeric(ImageNewHeight.Text) Then
                ImageNewWidth.Text = Format(CSng(ImageNewHeight.Text) * MultiplierWidth, FormatString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the height handler: a width of 4 on an 800 x 600 image gives a height of 3.
    ''' </summary>
    Private Sub ImageNewWidth_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ImageNewWidth.KeyDown
        'NB tab was added for Laptop users
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If CheckBoxProportional.Checked And IsNumeric(ImageNewWidth.Text) Then
                ImageNewHeight.Text = Format(CSng(ImageNewWidth.Text) * MultiplierHeight, FormatString)
            End If
        End If
    End Sub

    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Unlike the key handlers, leaving the box recomputes the height whether or not proportional
    ''' is checked. With the box unchecked, both multipliers are 1, so the height copies the width.
    ''' </summary>
    Private Sub ImageNewWidth_Leave(sender As Object, e As System.EventArgs) Handles ImageNewWidth.Leave
        With ImageNewWidth
            If IsNumeric(.Text) Then
                .Text = Format(CSng(.Text), FormatString)
                ImageNewHeight.Text = Format(CSng(.Text) * MultiplierHeight, FormatString)
            End If
        End With
    End Sub

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOK.Click
        ' The helper is given a graphics object for the main rich text box and one for a scratch
        ' bitmap of the image's size before it converts the resized image.
        Dim GPx As New clsGraphicsManipulation
        Dim newimg As Bitmap, ResultRTF As String
        Dim ScaledHeight As Single = 1
        Dim ScaledWidth As Single = 1
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim myimage As Image = System.Drawing.Image.FromFile(PicFileName)

            Dim myBitmap As New Bitmap(myimage.Width, myimage.Height)
            Dim bitmapGraphics As Graphics
            Try
                GPx.gCContext = My.Forms.frmCalrelinMain.LabelContentsRTB.CreateGraphics
                bitmapGraphics = System.Drawing.Graphics.FromImage(myBitmap)
                GPx.gContext = bitmapGraphics

                ' With actual size selected, both scale factors stay at 1 and the image is
                ' inserted unchanged.
                If RadioButtonSpecified.Checked Then
                    Try
                        ' The UnitsPerInch divisions cancel, so this is typed size over shown
                        ' size. For example, 2.50 typed against 5.00 shown gives 0.5. Actual size
                        ' leaves both factors at 1.
                        ScaledWidth = CSng(CDbl(ImageNewWidth.Text) / UnitsPerInch) / CSng(CDbl(ImageWidth.Text) / UnitsPerInch)
                        ScaledHeight = CSng(CDbl(ImageNewHeight.Text) / UnitsPerInch) / CSng(CDbl(ImageHeight.Text) / UnitsPerInch)
                    Catch castex As InvalidCastException
                        MessageBox.Show("The new image must be a number" _
                                                              & vbCrLf & vbCrLf & "Sorry for the inconvenience.", _
                                                                   "Calrelinv Advanced Error", _
                                                                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                End If

                newimg = clsGraphicsManipulation.ResizeImage(myimage, ScaledWidth, ScaledHeight)
                ResultRTF = GPx.InsertImage(newimg)

                ' Replaces the current selection in the main rich text box with the image RTF.
                My.Forms.frmCalrelinMain.LabelContentsRTB.SelectedRtf = ResultRTF
                bitmapGraphics.Dispose()
                GPx = Nothing
                newimg.Dispose()

            Finally
                ' Runs on success and on every exit path, so the scratch bitmap never outlives
                ' this call.
                If myBitmap IsNot Nothing Then
                    myBitmap.Dispose()
                End If
            End Try

        Catch excp As Exception
            MessageBox.Show("The selected file is not supported.  Try another format." _
                                                              & vbCrLf & vbCrLf & "Sorry for the inconvenience.", _
                                                              "Calrelinv Advanced Error", _
                                                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.Cursor = Cursors.Default
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Selecting all on entry lets typed digits replace the old value.
    ''' </summary>
    Private Sub ImageNewHeight_Enter(sender As Object, e As System.EventArgs) Handles ImageNewHeight.Enter
        ImageNewHeight.SelectAll()
    End Sub

    Private Sub ImageNewWidth_Enter(sender As Object, e As System.EventArgs) Handles ImageNewWidth.Enter
        ImageNewWidth.SelectAll()
    End Sub

    ''' <summary>
    ''' Reformats the height, then derives the width, so leaving with 3 on an 800 x 600 image sets
    ''' the width to 4.
    ''' </summary>
    Private Sub ImageNewHeight_Leave(sender As Object, e As System.EventArgs) Handles ImageNewHeight.Leave
        If IsNumeric(ImageNewHeight.Text) Then
            ImageNewHeight.Text = Format(CSng(ImageNewHeight.Text), FormatString)
            ImageNewWidth.Text = Format(CSng(ImageNewHeight.Text) * MultiplierWidth, FormatString)
        End If
    End Sub

    ''' <summary>
    ''' Swallows every key so this box cannot be typed into.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Recomputes the multipliers, then lets the width drive the height and the new height drive
    ''' the width back. For an 800 x 600 image with a width of 4, the height becomes 3 and the width
    ''' returns to 4.
    ''' </summary>
    Private Sub CheckBoxProportional_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxProportional.CheckedChanged
        If CheckBoxProportional.Checked Then
            MultiplierHeight = CalculateMultiplier("vert")
            MultiplierWidth = CalculateMultiplier("horiz")
        Else
            MultiplierWidth = 1
            MultiplierHeight = 1
        End If
        With ImageNewWidth
            If IsNumeric(.Text) Then
                .Text = Format(CSng(.Text), FormatString)
                ImageNewHeight.Text = Format(CSng(.Text) * MultiplierHeight, FormatString)
            End If
        End With
        If IsNumeric(ImageNewHeight.Text) Then
            ImageNewHeight.Text = Format(CSng(ImageNewHeight.Text), FormatString)
            ImageNewWidth.Text = Format(CSng(ImageNewHeight.Text) * MultiplierWidth, FormatString)
        End If
    End Sub


End Class
