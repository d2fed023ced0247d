' Declares a designer-managed partial form class whose fields hold the form's controls and some
' private form-level values; the controls are Friend WithEvents, so other code in the assembly can
' reach them and event handlers can attach through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field raises events only once a control is assigned, and assigning a new
    ''' control moves any Handles wiring to it.
    ''' </summary>
    Friend WithEvents ExtraQtyCKB As System.Windows.Forms.RadioButton
    Friend WithEvents ExtraPercentCKB As System.Windows.Forms.RadioButton
    Friend WithEvents TabIntf As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ByBundleRB As System.Windows.Forms.RadioButton
    Friend WithEvents byCutRB As System.Windows.Forms.RadioButton
    Friend WithEvents DatabaseTB As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ServerTB As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents PassTB As System.Windows.Forms.TextBox
    Friend WithEvents PassLbl As System.Windows.Forms.Label
    Friend WithEvents UserTB As System.Windows.Forms.TextBox
    Friend WithEvents UserLbl As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons sharing one parent container are mutually exclusive, so at most one of these
    ''' is checked there.
    ''' </summary>
    Friend WithEvents SQLAuthRB As System.Windows.Forms.RadioButton
    Friend WithEvents WindowsAuthRB As System.Windows.Forms.RadioButton
    Friend WithEvents SetPrinterBTN As System.Windows.Forms.Button
    Friend WithEvents DMPrinterTB As System.Windows.Forms.TextBox
    Friend WithEvents CBWrap As System.Windows.Forms.CheckBox

#Region " Private Storage Variables "

    ''' <summary>
    ''' Short and Integer fields start at zero until assigned.
    ''' </summary>
    Private _selectedUnits As Short
    Private _selectedJustification As Short
    Private _originalLabelsFolder As String
    Private _originalGraphicsFolder As String
    Private _varAction As Integer
    Private _varCount As Integer
    Private _formChange As Integer
    Private _intfEnabled As Integer
    Private _intfAuth As Integer
    Private _intfExtra As Integer
    Private _intfQty As Integer
    Private _cutFlag As Integer
    ''' <summary>
    ''' Typed as Object, so member calls through it are late bound at run time.
    ''' </summary>
    Private _dataTabPage As Object

#End Region

End Class
