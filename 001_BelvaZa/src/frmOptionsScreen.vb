<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These two choices exclude each other only if both have the same parent. If they are moved
    ''' into different containers, both can be checked at once.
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
    Friend WithEvents SQLAuthRB As System.Windows.Forms.RadioButton
    Friend WithEvents WindowsAuthRB As System.Windows.Forms.RadioButton
    Friend WithEvents SetPrinterBTN As System.Windows.Forms.Button
    Friend WithEvents DMPrinterTB As System.Windows.Forms.TextBox
    Friend WithEvents CBWrap As System.Windows.Forms.CheckBox

#Region " Private Storage Variables "

    ''' <summary>
    ''' None of these fields has an initializer. Numeric fields start at 0 and String fields start
    ''' as Nothing, not as an empty string, so code that reads a String field before assigning it
    ''' must allow for Nothing.
    ''' </summary>
    Private _shortSettingOne As Short
    Private _shortSettingTwo As Short
    Private _stringSettingOne As String
    Private _stringSettingTwo As String
    Private _intSettingFour As Integer
    Private _intSettingFive As Integer
    Private _intSettingSix As Integer
    Private _intSettingSeven As Integer
    Private _intSettingEight As Integer
    Private _intSettingNine As Integer
    Private _intSettingTen As Integer
    Private _cutFlag As Integer
    ''' <summary>
    ''' This field is typed As Object, so member calls through it compile only with Option Strict
    ''' Off and are resolved at run time. A wrong member name then shows up only as a run-time
    ''' error.
    ''' </summary>
    Private _dataTabPage As Object

#End Region

End Class
