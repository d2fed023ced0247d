' Holds the state and controls of the main label-editing form, and sets up the label editor when
' the form is built. The constructor nests the rich-text label editor inside a picture box, which
' in turn sits inside a panel, and gives the editor's text a fixed set of tab stops. It also
' subscribes to system preference changes so the form's font keeps following the system icon-title
' font whenever window settings change. The fields hold the label's layout, font and printing
' settings, and the care-symbol sizes are exposed through properties.
Imports Microsoft.Win32

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

    Private _zoomLevel As Integer
    Private _fileModified As Boolean
    Private _verticalDragActive As Boolean
    Private _horizontalDragActive As Boolean
    Private _calibrationValue As Short
    Private _currentLabel As String
    Private _currentForm As String
    Private _showRulers As Boolean
    Private _labelFont As Font
    Private _defaultForm As String
    ''' <summary>
    ''' The font-table, font-code and background strings below start as String.Empty, so they are
    ''' never Nothing before first assignment, unlike _currentLabel and _currentForm, which start as
    ''' Nothing.
    ''' </summary>
    Private _defaultLabel As String = String.Empty
    Private _fontName As String
    Private _units As Short
    Private _fontTable1 As String = String.Empty
    Private _fontTable2 As String = String.Empty
    Private _fontTable3 As String = String.Empty
    Private _fontCode1 As String = String.Empty
    Private _fontCode2 As String = String.Empty
    Private _fontCode3 As String = String.Empty
    Private _background As String = String.Empty
    Private _lineSpacing As String
    ''' <summary>
    ''' Starts True, unlike the other Boolean flags here, which default to False.
    ''' </summary>
    Private _forceNewPrintDialog As Boolean = True
    Private _varAction As Integer
    Private _fontPoints As Single
    Private _fontBold As Short
    Private _fontUnderline As Short
    Private _fontItalic As Short
    Private _alignmentIndex As Short
    Private _printerName As String
    Private _dotMatrix As Integer
    Private _careSmallSize As Integer
    Private _labelRtf As String
    Private _labelFull As Boolean
    Private _horizontalOffset As Integer
    Private _careMedSize As Integer
    Private _careLgSize As Integer
    ''' <summary>
    ''' A second editor instance created together with the form; it is not added to any container
    ''' here.
    ''' </summary>
    Private _labelContentsBox2 As New RichTextBoxEx
    ''' <summary>
    ''' This starts True, so Tab goes into the label text until Ctrl+Tab switches it off.
    ''' </summary>
    Private _tabIntoLabel As Boolean = True
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents HorzRuler As System.Windows.Forms.PictureBox
    Friend WithEvents CalibrateRulerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OptionsMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSchedMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents BarcodeTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents CareSymbolTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelFormPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontColorTSB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents GraphicsTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AdjLinSpMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents MarginCheckMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontSelTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertVariableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VAR10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertGraphicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CareSymbolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelContentsRTB As BelvaZa.RichTextBoxEx
    Friend WithEvents WriteLabelPB As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Recent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdjustTabStopsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Sub New()
        InitializeComponent()
        ' SystemEvents is shared across the application, so this subscription lets the form react
        ' to preference changes made anywhere in the system while it exists.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Applies the system icon-title font at startup, so the form already looks the same as it
        ' will after a later preference change.
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
        ' With KeyPreview on, the form sees key presses before the focused control does, which
        ' allows keyboard handling at the form level even while the label editor has focus.
        KeyPreview = True
        ' Adding a control to another control's Controls collection makes it that control's child,
        ' so the picture box is placed and clipped relative to the panel.
        LabelFormPanel.Controls.Add(WriteLabelPB)
        ' This makes the editor a child of the picture box, so it draws on top of it and its
        ' position is measured from the picture box's corner.
        WriteLabelPB.Controls.Add(LabelContentsRTB)
        ' Selecting everything first makes the next line's tab stops apply to all of the current
        ' text, not just the caret position.
        LabelContentsRTB.SelectAll()
        ' The tab stops are in pixels, 50 apart: eight stops from 50 to 400, so a fourth Tab moves
        ' the text to 200.
        LabelContentsRTB.SelectionTabs = New Integer() {50, 100, 150, 200, 250, 300, 350, 400}
    End Sub

#Region "PUBLIC PROPERTIES"

    ''' <summary>
    ''' Read-only: callers can read this size but only code inside the form can change it, while
    ''' CareMed below can also be set from outside.
    ''' </summary>
    Public ReadOnly Property CareSmall As Integer
        Get
            Return _careSmallSize
        End Get
    End Property 'CareSmall
    Public Property CareMed As Integer
        Get
            Return _careMedSize
        End Get
        Set(ByVal Value As Integer)
            _careMedSize = Value
        End Set
    End Property
    Public ReadOnly Property CareLg As Integer
        Get
            Return _careLgSize
        End Get
    End Property

#End Region

#Region "PUBLIC METHODS"

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As UserPreferenceChangedEventArgs)

        ' Only changes in the Window category reset the font; every other category is ignored, so
        ' unrelated setting changes leave the form untouched.
        If Not e.Category = UserPreferenceCategory.Window Then
            Return
        End If

        ' Reads the icon-title font again, so a new system setting replaces the font that was set
        ' in the constructor.
        Me.Font = System.Drawing.SystemFonts.IconTitleFont

    End Sub 'SystemEvents_UserPreferenceChanged

#End Region


End Class
