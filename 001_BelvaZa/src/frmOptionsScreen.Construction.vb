Imports Microsoft.Win32

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

#Region "Initialization"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' SystemEvents is shared, so this handler keeps a reference to the form for as long as it
        ' stays attached, even after the form closes.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Add any initialization after the InitializeComponent() call.
        Me.Font = SystemFonts.IconTitleFont

        ' Adds one name per installed font family; the list holds names only, so a selection has
        ' to be turned back into a family by name.
        For Each family As FontFamily In FontFamily.Families
            Dim index As Integer = ComboBoxScreenFont.Items.Add(family.Name)
        Next
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                ' _components stays Nothing when the designer created no components.
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

#Region "Properties"
    'Required by the Windows Form Designer

    Dim _lookupTextOne As String = ""
    Dim _lookupTextTwo As String = ""
    Dim _lookupTextThree As String = ""

    Dim _fontStyleIndex As Short = 0
    Dim _intSettingOne As Integer = 100
    Dim _intSettingTwo As Integer = 100
    Dim _intSettingThree As Integer = 100
    Dim _floatSettingOne As Single = 0

    Dim _boldFlag As Short = 0
    Dim _alignmentMode As Short = 0
    Dim _borderStyle As Short = 0
    Dim _shortSettingSeven As Short = 0

    Dim _lookupTextFour As String = ""

    Dim _pageTitle As String = String.Empty
    Dim _pageNote As String = String.Empty
    Dim _pageFooter As String = String.Empty
    Dim _floatSettingTwo As Single = 0

    Dim _headerText As String = String.Empty
    Dim _stringSettingEleven As String = String.Empty
    Dim _captionText As String = String.Empty
    Dim _floatSettingThree As Single = 0

    Dim _itemLabel As String = String.Empty
    Dim _itemHint As String = String.Empty
    Dim _itemTooltip As String = String.Empty
    Dim _floatSettingFour As Single = 0

    Dim _rowLabel As String = String.Empty
    Dim _rowHint As String = String.Empty
    Dim _rowNote As String = String.Empty
    Dim _rowCaption As String = String.Empty
    Dim _rowFooter As String = String.Empty
#End Region

End Class
