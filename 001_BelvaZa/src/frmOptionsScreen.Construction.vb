' Builds the options form, sets its base font to the system icon-title font and lists every
' installed font family in the screen-font combo box. The fields below hold option values with
' their starting defaults, and Dispose releases the designer component container before the base
' form's cleanup.
Imports Microsoft.Win32

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

#Region "Initialization"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Subscribed only after InitializeComponent, once the form's controls exist.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Add any initialization after the InitializeComponent() call.
        Me.Font = SystemFonts.IconTitleFont

        For Each family As FontFamily In FontFamily.Families
            ' Each item is stored as the family name string only.
            ComboBoxScreenFont.Items.Add(family.Name)
        Next
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' On the finalizer path, where disposing is False, managed components are left alone.
            If disposing Then
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' The base cleanup sits in Finally so it still runs if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

#Region "Properties"
    'Required by the Windows Form Designer

    Dim _defaultForm As String = ""
    Dim _defaultLabel As String = ""
    Dim _fontName As String = ""

    Dim _units As Short = 0
    ''' <summary>
    ''' The three care values start at 100, while the other numeric fields start at zero.
    ''' </summary>
    Dim _careSmall As Integer = 100
    Dim _careMed As Integer = 100
    Dim _careLg As Integer = 100
    Dim _fontPoints As Single = 0

    Dim _boldFlag As Short = 0
    Dim _underlineFlag As Short = 0
    Dim _italicFlag As Short = 0
    Dim _justification As Short = 0

    Dim _printerName As String = ""

    ''' <summary>
    ''' The printer font, replacement, screen points and screen font fields repeat as three numbered
    ''' sets.
    ''' </summary>
    Dim _dotMatrixPrinter As String = String.Empty
    Dim _printerFont1 As String = String.Empty
    Dim _fontReplacement1 As String = String.Empty
    Dim _screenPoints1 As Single = 0

    Dim _screenFont1 As String = String.Empty
    Dim _printerFont2 As String = String.Empty
    Dim _fontReplacement2 As String = String.Empty
    Dim _screenPoints2 As Single = 0

    Dim _screenFont2 As String = String.Empty
    Dim _printerFont3 As String = String.Empty
    Dim _fontReplacement3 As String = String.Empty
    Dim _screenPoints3 As Single = 0

    Dim _screenFont3 As String = String.Empty
    Dim _intfUid As String = String.Empty
    Dim _intfPass As String = String.Empty
    Dim _intfServer As String = String.Empty
    Dim _intfDB As String = String.Empty
#End Region

End Class
