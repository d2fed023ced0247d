' Shows a dialog that reports the printer's left and top margins in the user's chosen unit and, on
' OK, rewrites the margins of each stored form that can be read. The caller must set RetVal before
' the form loads, because Load and CheckMargins both read element 0 as left and element 2 as top,
' in hundredths of an inch. The constructor reads the unit from the user options file and fixes
' UnitFactor. Load scales by that factor for display only, while CheckMargins works in inches.
Imports Microsoft.Win32

Public Class frmPrinterMarginCheck
    ''' <summary>
    ''' Multiplier from inches to the display unit: 1, 2.54 or 25.4.
    ''' </summary>
    Dim UnitFactor As Double
    ''' <summary>
    ''' Printer margins supplied by the caller; only elements 0 and 2 are read.
    ''' </summary>
    Dim mRetVal As Single()
    Dim nUnits As Integer

    Public WriteOnly Property RetVal As Single()
        Set(ByVal value As Single())
            Me.mRetVal = value
        End Set
    End Property

    Public WriteOnly Property Units As Single
        Set(ByVal value As Single)
            ' The Single is converted to Integer; this changes the branch Load takes but not
            ' UnitFactor, which is set only in the constructor.
            Me.nUnits = value
        End Set
    End Property

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As UserPreferenceChangedEventArgs)
        If e.Category = UserPreferenceCategory.Window Then ' If user changes desktop theme or colors
            Me.Font = System.Drawing.SystemFonts.IconTitleFont ' Use whatever font is currently in effect
        End If
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Set once here so the starting font matches what the preference handler applies later.
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
        Me.HelpProvider1.HelpNamespace = Global.App.Reporting.ReportGridHelper.HelpFilePath
        'Add any initialization after the InitializeComponent() call.
        Dim userOptions As clsUserOptionsFile
        userOptions = New clsUserOptionsFile
        userOptions.ReadOptionsFile()
        ' This stored unit picks both UnitFactor and Load's display branch.
        Me.nUnits = userOptions.Units
        userOptions = Nothing
        ' UnitFactor is the inches-to-unit factor used for both left and top. Any other unit value
        ' leaves it at 0, and Load then shows inches.
        Select Case nUnits
            Case enumUnits.Inches
                Me.UnitFactor = 1
            Case enumUnits.Centimeters
                Me.UnitFactor = 2.54
            Case enumUnits.Millimeters
                Me.UnitFactor = 25.4
        End Select

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        ' Or evaluates both tests, so margins are rewritten unless both fourth options are chosen;
        ' choosing only one of them still runs CheckMargins, which then changes just the other
        ' side.
        If RadioButtonPML4.Checked = False Or RadioButtonPMT4.Checked = False Then
            CheckMargins()
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmPrinterMarginCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vLeft As Single
        Dim vTop As Single
        Dim unit As String

        ' Example: mRetVal(0) = 25 gives 0.25 inches, shown as "0.250 inches", or as "0.635 cm"
        ' when centimeters are selected.
        vLeft = Me.mRetVal(0) / 100
        vTop = Me.mRetVal(2) / 100
        unit = "inches"
        Select Case nUnits
            Case enumUnits.Centimeters
                vLeft = UnitFactor * vLeft
                vTop = UnitFactor * vTop
                unit = "cm"

            Case enumUnits.Millimeters
                vLeft = UnitFactor * vLeft
                vTop = UnitFactor * vTop
                unit = "mm"
        End Select
        ' Appends to the label's existing text, so the designer caption comes first.
        Me.LeftLimit.Text = String.Format("{0} {1} {2}", Me.LeftLimit.Text, Format(vLeft, "0.000"), unit)
        Me.TopLimit.Text = String.Format("{0} {1} {2}", Me.TopLimit.Text, Format(vTop, "0.000"), unit)
    End Sub

    Private Sub CheckMargins()
        Dim fls(), fl As String
        Dim labelLeftMargin, vLeft As Single
        Dim labelTopMargin, vTop As Single

        ' These stay in inches whatever the display unit, unlike the values shown in Load.
        vLeft = Me.mRetVal(0) / 100
        vTop = Me.mRetVal(2) / 100
        Dim cForm As New clsCareForm
        Dim cFrm As New clsCareForm

        Dim labelmargins As RectangleF = New RectangleF()
        Dim pageMargins As RectangleF = New RectangleF()

        ' cForm only supplies the list; cFrm reads and updates each form in turn, and forms whose
        ' ReadForm returns False are skipped.
        fls = cForm.GetFormsList
        For Each fl In fls
            If cFrm.ReadForm(fl) Then
                With cFrm
                    If RadioButtonPML1.Checked = True Then
                        .PageLeftMargin = vLeft
                        .LabelLeftMargin = 0
                    End If
                    If RadioButtonPML2.Checked = True Then
                        .PageLeftMargin = 0
                        .LabelLeftMargin = vLeft
                        .LabelRightMargin = vLeft
                    End If
                    If RadioButtonPML3.Checked = True Then
                        ' Example: margin 0.25 with 0.1 typed gives label margins of 0.1 and a
                        ' page left margin of 0.15, while 0.3 gives a page margin of 0.
                        ' Non-numeric text leaves the left margins as read.
                        If IsNumeric(MaskedTextBox1.Text) Then
                            labelLeftMargin = MaskedTextBox1.Text
                            .LabelLeftMargin = labelLeftMargin
                            .LabelRightMargin = labelLeftMargin
                            .PageLeftMargin = IIf(vLeft - labelLeftMargin > 0, vLeft - labelLeftMargin, 0)
                        End If
                    End If
                    ' The top options never touch the bottom margins, whereas the left options
                    ' also copy into LabelRightMargin.
                    If RadioButtonPMT1.Checked = True Then
                        .PageTopMargin = vTop
                        .LabelTopMargin = 0
                    End If
                    If RadioButtonPMT2.Checked = True Then
                        .LabelTopMargin = vTop
                        .PageTopMargin = 0
                    End If
                    If RadioButtonPMT3.Checked = True Then
                        If IsNumeric(MaskedTextBox2.Text) Then
                            labelTopMargin = MaskedTextBox2.Text
                            .LabelTopMargin = labelTopMargin
                            .PageTopMargin = IIf(vTop - labelTopMargin > 0, vTop - labelTopMargin, 0)
                        End If
                    End If
                    ' The RectangleF only carries four numbers: X is top, Y is left, Width is
                    ' right and Height is bottom, which is the order UpdateFormMargins receives.
                    pageMargins = New RectangleF(.PageTopMargin, .PageLeftMargin, _
                                                .PageRightMargin, .PageBottomMargin)
                    labelmargins = New RectangleF(.LabelTopMargin, .LabelLeftMargin, _
                                                 .LabelRightMargin, .LabelBottomMargin)
                    ' Saves under the form's own name, passing both margin sets and True.
                    .UpdateFormMargins(.FlName, pageMargins, labelmargins, True)
                End With
            End If

        Next
    End Sub

End Class
