' Shows a modal print dialog that collects a label name, either a copy quantity or a merge
' document, and an output option, then hides itself so the caller can read the choices back
' through its properties. The caller may preset LabelName, MergeName, LabelQty and
' WhatMergeOption. Load refills both combo boxes and restores those values. One shared
' radio-button handler keeps WhatMergeOption in step with the checked button. OK validates and
' stores the choices with Tag set to "OK", while Cancel sets Tag to "Cancel".
Imports Microsoft.Win32
Imports DB.Win32.Utility.CCommon
Imports App.Reporting

Public Class frmGridInputField

    Private clngQTY As Long
    Private cstrLabel As String
    Private cstrMerge As String
    Private cstrWhatMergeOption As String

    Public Sub New()
        InitializeComponent()
        ' The form's font is re-read from the system icon-title font here and again whenever a
        ' Window-category preference changes.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = System.Drawing.SystemFonts.IconTitleFont
    End Sub

    'Set fonts
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = UserPreferenceCategory.Window Then
            Me.Font = System.Drawing.SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Tag = "OK"

        If Trim(ComboBoxLabel.Text) = vbNullString Then
            MsgBox("You have not selected a label", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Print ouput")
            Exit Sub
        End If

        cstrLabel = ComboBoxLabel.Text
        cstrMerge = MergeFileCB.Text

        ' A quantity is kept only when the quantity option is checked and the text is numeric;
        ' otherwise it becomes 0. For example, "5" stores 5, while "0" shows the message and
        ' leaves the form open.
        If IsNumeric(MaskedTextBoxQuantity.Text) And QuantityRB.Checked Then
            clngQTY = CLng(MaskedTextBoxQuantity.Text)
            If clngQTY < 1 Then
                MsgBox("You need to print at least 1 copy!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Print ouput")
                Exit Sub
            End If
        Else
            clngQTY = 0
        End If

        ' A merge document is required only under the merge option.
        If MergeRB.Checked And Trim(MergeFileCB.Text) = vbNullString Then
            MsgBox("You need to select a merge document!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Print ouput")
            Exit Sub
        End If

        ' Hiding ends the modal display but keeps the form, so its fields stay readable through
        ' the properties.
        Me.Hide()

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Tag = "Cancel"
        Me.Hide()

    End Sub

    Private Sub frmGridInputField_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportGridHelper.FillComboBox(ComboBoxLabel, 1, "")
        ' A preset label is restored only if it is neither NULLREP nor blank.
        If cstrLabel <> NULLREP And Trim(cstrLabel) <> vbNullString Then
            ComboBoxLabel.Text = cstrLabel
        End If
        ReportGridHelper.FillComboBox(MergeFileCB, 2, "")
        If cstrMerge <> NULLREP And Trim(cstrMerge) <> vbNullString Then
            MergeFileCB.Text = cstrMerge
        End If

        ' Checking a button here also runs the shared CheckedChanged handler, which rewrites
        ' cstrWhatMergeOption to the matching value. Any other value leaves the buttons as
        ' designed.
        Select Case cstrWhatMergeOption
            Case "NONE"
                MergeRB.Checked = True
            Case "QUANTITY"
                QuantityRB.Checked = True

                If IsNumeric(clngQTY) Then
                    MaskedTextBoxQuantity.Text = CStr(clngQTY)
                Else
                    clngQTY = 0
                End If
            ' Order matters here: checking IntfCutRB makes the handler show MergeFileCB, and the
            ' line after that hides it again.
            Case "MERGE"
                IntfCutRB.Checked = True
                MergeRB.Enabled = False
                QuantityRB.Enabled = False
                MergeFileCB.Visible = False

        End Select
        ComboBoxLabel.Focus()

    End Sub

    ''' <summary>
    ''' This handler runs for the button losing the check and for the one gaining it, so the last
    ''' call reflects the button now checked.
    ''' </summary>
    Private Sub MergeRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantityRB.CheckedChanged, MergeRB.CheckedChanged, IntfCutRB.CheckedChanged
        If QuantityRB.Checked Then
            MaskedTextBoxQuantity.Visible = True
            MergeFileCB.Visible = False
            ButtonViewMerge.Visible = False
            cstrWhatMergeOption = "QUANTITY"
        Else
            MaskedTextBoxQuantity.Visible = False
            MergeFileCB.Visible = True
            ButtonViewMerge.Visible = True
            If MergeRB.Checked Then
                cstrWhatMergeOption = "NONE"
            Else
                cstrWhatMergeOption = "MERGE"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The merge-file editor opens only under the merge option, and the interference-cut form opens
    ''' only under the third option.
    ''' </summary>
    Private Sub ButtonViewMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewMerge.Click
        If MergeRB.Checked Then
            Dim objMergeFileEditor As New frmMergeFileEditor
            If MergeFileCB.Text <> NULLREP And Trim(MergeFileCB.Text) <> vbNullString Then
                objMergeFileEditor.MergeName = MergeFileCB.Text
            End If
            objMergeFileEditor.ShowDialog()
            ' The list is rebuilt whatever the editor returned, passing the editor's MergeName to the
            ' refill.
            MergeFileCB.Items.Clear()
            ReportGridHelper.FillComboBox(MergeFileCB, 2, objMergeFileEditor.MergeName)
            objMergeFileEditor.Dispose()
        End If

        If IntfCutRB.Checked Then
            Dim objIntfCut As New frmIntfCut
            objIntfCut.ShowDialog()
            objIntfCut.Dispose()
        End If

    End Sub

    Private Sub ButtonViewLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewLabel.Click

        ' Like the merge list, the label list is rebuilt after the selector closes, using the
        ' selector's CurrentLabel.
        Dim labelSelector As New frmLabelSelector
        labelSelector.CallingRoutine = "GridInputField"

        If ComboBoxLabel.Text <> NULLREP And Trim(ComboBoxLabel.Text) <> vbNullString Then
            labelSelector.CurrentLabel = ComboBoxLabel.Text
        End If
        labelSelector.ShowDialog()

        ComboBoxLabel.Items.Clear()
        ReportGridHelper.FillComboBox(ComboBoxLabel, 1, labelSelector.CurrentLabel)
        labelSelector.Dispose()

    End Sub

    Private Sub ComboBoxLabel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxLabel.KeyPress
        ' A typed lowercase letter is suppressed and its uppercase form is sent instead, so typing
        ' "a" enters "A".
        If Char.IsLower(e.KeyChar) Then
            e.Handled = True
            SendKeys.Send(Char.ToUpper(e.KeyChar))
        End If

    End Sub

    Public Property LabelName() As String
        Get
            Return cstrLabel
        End Get
        Set(ByVal value As String)
            cstrLabel = value
        End Set
    End Property
    Public Property LabelQty() As Long
        Get
            Return clngQTY
        End Get
        Set(ByVal value As Long)
            clngQTY = value
        End Set
    End Property
    Public Property MergeName() As String
        Get
            Return cstrMerge
        End Get
        Set(ByVal value As String)
            cstrMerge = value
        End Set
    End Property

    ''' <summary>
    ''' Load recognises "NONE", "QUANTITY" and "MERGE", and the radio handler writes only these
    ''' three values.
    ''' </summary>
    Public Property WhatMergeOption() As String
        Get
            Return cstrWhatMergeOption
        End Get
        Set(ByVal value As String)
            cstrWhatMergeOption = value
        End Set
    End Property

End Class
