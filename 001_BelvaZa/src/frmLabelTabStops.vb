Public Class frmLabelTabStops

    Public Property RTB As RichTextBoxEx

    ' ************************************************************************************
    ' Constructor: builds the form and follows the Windows font settings
    ' ************************************************************************************
    Public Sub New()
        InitializeComponent()
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = SystemFonts.IconTitleFont
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    ' ************************************************************************************
    ' The form is initialized here
    ' ************************************************************************************
    Private Sub frmLabelTabStops_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TabTB.Focus()
    End Sub
    ' ************************************************************************************
    ' Only OK when some numeric data is provided
    ' ************************************************************************************
    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        ' Set up Variables
        Dim TabStops(8) As Integer                                              ' Tab stops
        Dim Values(8) As String                                                 ' Data values
        Dim TabCount As Integer                                                 ' Stops read
        Dim index As Integer                                                    ' Array index

        Dim sbTabs As New System.Text.StringBuilder()
        sbTabs.Append(Me.TabTB.Text)
        ' A trailing comma guarantees an empty last entry, so the scan stops on it rather than
        ' past the array. Example: "10,20" becomes "10,20," and splits into "10", "20", "".
        If Not sbTabs.ToString.EndsWith(",") Then
            sbTabs.Append(",")
        End If

        Values = sbTabs.ToString.Split(",")

        ' Only the first eight entries are read; anything after the eighth is ignored.
        For index = 0 To 7 Step 1
            Try
                If IsNumeric(Values(index)) Then                                ' Data is numeric
                    If CDbl(Values(index)) <> 0 Then                            ' Value is not zero
                        ' The value is rounded to an Integer, and a value too large for Integer
                        ' throws, which ends the scan.
                        TabStops(index) = Val(Values(index))                    ' Hold data
                        ' Entries are stored without gaps because the scan stops at the first
                        ' blank or zero, so TabCount is the count read.
                        TabCount = TabCount + 1                                 ' count it
                    Else                                                        ' Otherwise
                        Exit For                                                ' End
                    End If
                Else                                                            ' Data is not numeric
                    ' Only non-blank text is rejected; entries after the first blank or zero are
                    ' never checked.
                    If Values(index) <> String.Empty Then
                        MsgBox("Invalid Data Entered.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Data Value Error") ' Warn User
                        ' Leaving without Close keeps the dialog open so the entry can be
                        ' corrected.
                        Exit Sub
                    Else                                                        ' Otherwise
                        Exit For                                                ' End
                    End If                                                      ' End If non-zero
                End If
            Catch ep As Exception                                               ' On Error
                ' Any conversion failure keeps the entries read so far.
                Exit For                                                        ' End 
            End Try
        Next

        sbTabs = Nothing

        ' With no entries the text box is left untouched.
        If TabCount = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            ReDim Preserve TabStops(TabCount - 1)
            ' RTB must be set by the caller before OK is clicked with entries. Selecting all
            ' applies the tabs to every paragraph.
            Me.RTB.SelectAll()
            Me.RTB.SelectionTabs = TabStops
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()

    End Sub


    ' ************************************************************************************
    ' Cancels the Form
    ' ************************************************************************************
    Private Sub CnxBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CnxBTN.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel                                         ' Cancel
        Me.Close()
    End Sub


    ' ************************************************************************************
    ' Responds when the Windows Font Scale setting is changed
    ' ************************************************************************************
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

End Class
