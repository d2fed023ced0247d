''' <summary>
''' The program's shared constants. Values that the code itself fixes keep that value; texts that
''' the code hides behind a name and nothing fixes hold the name itself.
''' </summary>
Public Module clsCareGlobalsAndFunctions
    ''' <summary>The label database file that clsCareLabel reads and writes.</summary>
    Public Const LabelFileName As String = "Labels.xml"
    ''' <summary>The label sheets file that CreateDefaultForms writes.</summary>
    Public Const FORM_TEMPLATE_FILE As String = "Form_Template.xml"
    ''' <summary>The marker for no current form or label.</summary>
    Public Const cNoForm As String = "An_Empty_label"
    ''' <summary>An empty slot of the recent labels.</summary>
    Public Const cNoLabel As String = "<EMPTY LIST>"
    Public Const FORM_UPDATE_TAG As String = "OK"

    ' Background codes: "1" tile or stretch to fit, "0" none, "2" stretch.
    Public Const FF097 As String = "1"
    Public Const FF098 As String = "0"
    Public Const FF100 As String = "2"
    Public Const BACKDRP_STRETCH_TO_FIT As String = FF097
    Public Const BACKDRP_NONE As String = FF098
    Public Const FF092 As String = "0.00"
    Public Const FF042 As String = "Image Files|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.wmf;*.emf|All Files|*.*"
    Public Const FF103 As String = cNoForm
    ' The Tags of frmLabelSelector's Save items and Cancel button.
    Public Const FF108 As String = "Save"
    Public Const FF109 As String = "Cancel"
    ' frmGridInputField's name as a CallingRoutine.
    Public Const FF137 As String = "GridInputField"

    Public Const FF085 As String = "FF085"
    Public Const FF087 As String = "FF087"
    Public Const FF099 As String = "FF099"
    Public Const FF101 As String = "FF101"
    Public Const FF102 As String = "FF102"
    Public Const FF104 As String = "FF104"
    Public Const FF105 As String = "FF105"
    Public Const FF106 As String = "FF106"
    Public Const FF110 As String = "FF110"
    Public Const EnterLabelName As String = "EnterLabelName"
    Public Const NoLabelEntered As String = "NoLabelEntered"
    Public Const LabelReally As String = "LabelReally"
    Public Const BlankString As String = "BlankString"

    ' Help topics of the options screen's tabs.
    Public Const Topic180075 As String = "Topic180075"
    Public Const Topic180104 As String = "Topic180104"
    Public Const Topic180133 As String = "Topic180133"
    Public Const Topic180162 As String = "Topic180162"
    Public Const Topic180191 As String = "Topic180191"

    Public Enum enumUnits
        Inches = 0
        Centimeters = 1
        Millimeters = 2
    End Enum

    Public Enum enumTextAlign
        Left = 0
        Center = 1
        Right = 2
    End Enum
End Module

''' <summary>Global values of the program.</summary>
Public Module gv
    Public Const DemoMsg As String = "DemoMsg"
End Module

Namespace Global.DB.Win32.Utility
    Public Class CCommon
        ''' <summary>The program's "no name" marker; the label and merge lists never hold it.</summary>
        Public Const NULLREP As String = Global.BelvaZa.clsCareGlobalsAndFunctions.cNoForm
    End Class
End Namespace
