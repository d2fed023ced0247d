' Shows an adjustable on-screen ruler so the user can match its length to a real ruler by adding a
' pixel offset to the screen DPI. The caller sets CalVal and Units before showing the form, and
' Load copies CalVal into the up-down control. The paint handler draws an inch or millimetre scale
' from DPI plus the current offset, and Button1 previews a new offset by repainting. OK stores the
' value in the options file and closes with DialogResult.OK.
Imports Microsoft.Win32

Public Class frmRulerCalibrationForm

    Private _CalVal As Short
    Private _Units As Integer
    'Procedure related to font property
    Public Sub New()
        InitializeComponent()
        ' SystemEvents is a static event, so the form stays subscribed after it closes unless the
        ' handler is removed.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = SystemFonts.IconTitleFont
    End Sub
    Public Property CalVal As Short
        Get
            Return _CalVal
        End Get
        Set(ByVal value As Short)
            _CalVal = value
        End Set
    End Property
    ''' <summary>
    ''' Units starts at 0, and any value other than enumUnits.Inches draws the metric scale.
    ''' </summary>
    Public WriteOnly Property Units As Integer
        Set(ByVal value As Integer)
            _Units = value
        End Set
    End Property

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As UserPreferenceChangedEventArgs)
        If e.Category = UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub frmRulerCalibrationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CalVal must be set before the form loads, or the up-down starts at 0.
        CalibrationUpDown.Value = _CalVal
    End Sub

    Private Sub CalibrationCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrationCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub CalibrationOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrationOK.Click

        Dim oProps As New clsUserOptionsFile
        Try
            _CalVal = Convert.ToInt16(CalibrationUpDown.Value)
            ' The options file is loaded before its CalVal is overwritten and written back.
            oProps.ReadOptionsFile()
            oProps.CalVal = Convert.ToInt16(CalibrationUpDown.Value)
            oProps.UpdateOptionsFile()
        Catch ex As InvalidCastException
            MsgBox("Must type in valid number, which is this object. You may customize the string above", MsgBoxStyle.Information, "invalid cast exception")
            ' Returning here leaves DialogResult unset, so the dialog stays open for another try.
            Return
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub frmRulerCalibrationForm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim sngInc As Single
        Dim rulerLength As Single
        Dim sngX As Single
        Dim j As Integer = 1
        Dim i As Integer

        'select graphics caanvas
        Dim g As Graphics = e.Graphics

        'Do this to get the graphics dimensions to match up with the actual
        'printed ruler. This also means that the displayed ruler is not what
        'is printed. Leave the prints and without calibration function for those purposes
        Dim pixelsPerInch, pixelsPerMillimetre As Single
        ' The offset is added to the DPI rounded to a whole number: DpiX 96 with CalVal 4 gives
        ' 100 pixels per inch.
        pixelsPerInch = CSng(CInt(g.DpiX)) + _CalVal
        TextBox1.Text = "Zmierz dlugosc linijki i wpisz tutaj."
        If _Units = enumUnits.Inches Then

            'clear screen
            g.DrawRectangle(Pens.Black, Me.ClientRectangle)

            g.FillRectangle(Brushes.Yellow, 0, 0, Me.Width, 26)

            sngX = pixelsPerInch * Me.Width

            sngInc = 0
            While sngInc <= sngX
                ' Sixteenth-inch steps are tested from the largest unit down, so each position
                ' gets only one tick. At 96 px/inch, 48 is a half-inch, 24 a quarter and 6 a
                ' sixteenth, while 0.0625 draws nothing.
                If sngInc Mod pixelsPerInch = 0 Then

                    'inches
                    g.DrawLine(Pens.Black, sngInc, 0, sngInc, 25)
                    ' j starts at 1, so the first inch mark is labelled 0.
                    g.DrawString((j - 1).ToString, Me.Font, Brushes.Black, sngInc, 0, New StringFormat)
                    j = j + 1

                ElseIf (sngInc * 2) Mod pixelsPerInch = 0 Then
                    'half-inches
                    g.DrawLine(Pens.Black, sngInc, 5, sngInc, 25)

                ElseIf (sngInc * 4) Mod pixelsPerInch = 0 Then
                    'quarter-inches
                    g.DrawLine(Pens.Black, sngInc, 10, sngInc, 25)

                ElseIf (sngInc * 8) Mod pixelsPerInch = 0 Then
                    'eighth-inches
                    g.DrawLine(Pens.Black, sngInc, 15, sngInc, 25)

                ElseIf (sngInc * 16) Mod pixelsPerInch = 0 Then
                    'sixteenth-inches
                    g.DrawLine(Pens.Black, sngInc, 20, sngInc, 25)
                End If

                sngInc = sngInc + 0.0625

            End While


        Else

            'Centimetres

            pixelsPerMillimetre = (CSng(CInt(g.DpiY)) + _CalVal) / 25.399986284007 'in mm

            'Centimetres
            i = 0

            'clear screen
            g.DrawRectangle(Pens.Black, Me.ClientRectangle)

            g.FillRectangle(Brushes.Yellow, 0, 0, Me.Width, 26)

            rulerLength = pixelsPerMillimetre * Me.Width

            ' The millimetre step comes from pixelsPerInch, which is based on DpiX, while
            ' rulerLength uses DpiY. At 96 DPI with no offset, ticks are about 3.78 px apart.
            sngInc = pixelsPerInch / 25.3999862840007 '1mm
            ' An offset of minus the screen DPI leaves no millimetre step, and a zero step never ends.
            If sngInc = 0 Then Exit Sub

            For sngX = 0 To rulerLength Step sngInc

                ' i counts ticks from 0, so ticks 0, 10, 20 and so on are full-height numbered
                ' centimetre marks.
                If i Mod 10 <> 0 Then
                    'millimeters
                    g.DrawLine(Pens.Black, sngX, 15, sngX, 25)
                    i += 1
                Else
                    'centimetres
                    g.DrawLine(Pens.Black, sngX, 0, sngX, 25)
                    g.DrawString((j - 1).ToString, Me.Font, Brushes.Black, sngX, 0, New StringFormat)
                    j = j + 1
                    i += 1
                End If
            Next
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 only changes the in-memory offset and repaints. Nothing is saved until OK is
        ' clicked.
        _CalVal = Convert.ToInt16(CalibrationUpDown.Value)
        Me.Invalidate()
    End Sub
End Class
