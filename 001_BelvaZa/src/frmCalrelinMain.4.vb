Imports App.Reporting

Partial Public Class frmCalrelinMain

	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer

	' CTRL + TAB  page tabbing

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso _components IsNot Nothing Then
				_components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	Private Sub InsertTemplate1(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR2ToolStripMenuItem.Click
		' Each template item inserts its placeholder at the caret and replaces any selected text.
		LabelContentsRTB.SelectedText = StringTable.GetString(161958)
	End Sub
	Private Sub InsertTemplate2(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR3ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161971)
	End Sub
	Private Sub InsertTemplate3(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR4ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161984)
	End Sub
	Private Sub InsertTemplate4(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR5ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161997)
	End Sub
	Private Sub InsertTemplate5(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR6ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162010)
	End Sub
	Private Sub InsertTemplate6(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR7ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162023)
	End Sub
	Private Sub InsertTemplate7(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR8ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162036)
	End Sub
	Private Sub InsertTemplate8(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR9ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162049)
	End Sub
	Private Sub InsertTemplate9(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR10ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162062)
	End Sub

	Private Sub ShowHelpTopic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTSB.Click
		Help.ShowHelp(Me, ReportGridHelper.LabelName, HelpNavigator.Topic, "AboutCalrelin.htm")
	End Sub

	' This code is from the following MS Article:
	' http://support.microsoft.com/kb/313642

	' **** The form MUST have KeyPreview = True

	Protected Overrides Sub OnKeyDown(ByVal args As KeyEventArgs)

		' If User pressed CTRL and TAB then implement tabstops
		If args.Modifiers = Keys.Control And args.KeyCode = Keys.Tab Then
			' Each Ctrl+Tab flips this flag, so pressing it twice returns to the first state.
			If _isFormReady Then
				_isFormReady = False
			Else
				_isFormReady = True
			End If

		End If

		MyBase.OnKeyDown(args)
	End Sub
	Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean

		If _isFormReady Then
			' If we do not want to do the normal stuff
			' that occurs when a user presses the Tab key,
			' return false now.
		End If
	End Function
	Private Sub ConfirmSaveOnClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Only a modified label is saved on close, and only while the label panel has a width.
		If _fileModified And LabelFormPanel.Width > 0 Then
			SaveFile()
		End If

	End Sub
	Private Sub ShowPrintDialog(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintSetupMI.Click

		Dim tempPrintDialog As PrintDialog

		' If this is the first time ever using a printer during this instance of the program
		' then use the shared print dialog
		' else use our own dialog
		If Not _forceNewPrintDialog Then
			tempPrintDialog = ReportGridHelper.PrinterDialog
		Else
			tempPrintDialog = New PrintDialog
		End If

		' Only one call uses a fresh dialog, and every later call goes back to the shared one.
		_forceNewPrintDialog = False

		tempPrintDialog.UseEXDialog = True

		'Disable selecting from tempPrintDialog.
		Dim saveAllowCurrentPage As Boolean = tempPrintDialog.AllowCurrentPage
		Dim saveAllowPrintToFile As Boolean = tempPrintDialog.AllowPrintToFile
		Dim saveAllowSomePages As Boolean = tempPrintDialog.AllowSomePages
		tempPrintDialog.AllowCurrentPage = False
		tempPrintDialog.AllowPrintToFile = False
		tempPrintDialog.AllowSomePages = False
		tempPrintDialog.AllowSelection = False

		' Show the dialog.
		Dim result As DialogResult = tempPrintDialog.ShowDialog()

		'Restore the property values.
		tempPrintDialog.AllowCurrentPage = saveAllowCurrentPage
		tempPrintDialog.AllowPrintToFile = saveAllowPrintToFile
		tempPrintDialog.AllowSomePages = saveAllowSomePages


		'Check whether the user clicked OK.
		If result = DialogResult.OK Then
			' After OK, this dialog becomes the shared one that later printing reads.
			ReportGridHelper.PrinterDialog = tempPrintDialog

		End If

		' Destroy the dialog box.
		tempPrintDialog.Dispose()

	End Sub

	Private Sub UpdateMenuState(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click

		UpdateLabelContent(CType(sender, System.Windows.Forms.ToolStripMenuItem).Text)
		' "An_Empty_label" counts as no file, so printing stays off for it, just as for an empty
		' path.
		PrintTSB.Enabled = _currentFilePath <> String.Empty And _currentFilePath <> "An_Empty_label"
		PrintMI.Enabled = _currentFilePath <> String.Empty And _currentFilePath <> "An_Empty_label"

		SaveTSB.Enabled = False
		SaveMI.Enabled = False

		' Only real file names go into the recent list.
		If _currentFileName <> String.Empty And _currentFileName <> "An_Empty_label" Then
			AddRecentFile(_currentFileName)
		End If

	End Sub

	Private Function MeasureTextSize(ByVal text As String, ByVal textFont As Font) As SizeF
		' An empty line is measured as the same fixed string used for charSize, so it still gets a
		' line height.
		If String.IsNullOrEmpty(text) Then
			text = StringTable.GetString(171933)
		End If

		Dim measureFont As New Font(textFont, CType(CInt(textFont.Size), FontStyle))
		' A 1x1 bitmap gives a Graphics object to measure with, without drawing anything on
		' screen.
		Dim measureBitmap As New Bitmap(1, 1)
		Dim measureGraphics As Graphics = Graphics.FromImage(measureBitmap)
		measureGraphics.PageUnit = GraphicsUnit.Display
		Dim textSize As SizeF = measureGraphics.MeasureString(text, measureFont)
		measureGraphics.Dispose()
		measureBitmap.Dispose()
		Return textSize
	End Function

	Private Sub ProcessLabelKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LabelContentsRTB.KeyDown
		LabelContentsRTB.SelectedText = ""
		Dim lastCharPosition As Point = LabelContentsRTB.GetPositionFromCharIndex(LabelContentsRTB.Text.Length)
		Dim caretIndex As Integer = LabelContentsRTB.SelectionStart
		Dim caretLine As Integer = LabelContentsRTB.GetLineFromCharIndex(caretIndex)
		Dim lineStartPosition As Point = LabelContentsRTB.GetPositionFromCharIndex(caretIndex)
		lineStartPosition.X = 0
		Dim caretColumn As Integer = caretIndex - LabelContentsRTB.GetCharIndexFromPosition(lineStartPosition)

		Dim caretLineSize, lastLineSize As SizeF
		Dim textLength As Integer = LabelContentsRTB.Text.Length
		Dim lastLine As Integer = LabelContentsRTB.GetLineFromCharIndex(textLength)
		' If measuring throws, the key is not suppressed and the panel colour stays as it was.
		Try
			' SelectionFont reads the font at the caret, so the caret is moved to the end to
			' measure the last line in its own font and then put back at caretIndex.
			LabelContentsRTB.SelectionStart = textLength
			lastLineSize = MeasureTextSize(LabelContentsRTB.Lines(lastLine), LabelContentsRTB.SelectionFont)
			LabelContentsRTB.SelectionStart = 0
			LabelContentsRTB.SelectionStart = caretIndex
			caretLineSize = MeasureTextSize(LabelContentsRTB.Lines(caretLine), LabelContentsRTB.SelectionFont)
			Dim charSize As SizeF = MeasureTextSize(StringTable.GetString(171933), LabelContentsRTB.SelectionFont)

			If lastCharPosition.Y + lastLineSize.Height + caretLineSize.Height >= LabelContentsRTB.Height And (e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down) Then
				_isCalibrated = True
			Else
				_isCalibrated = False
			End If

			If Not _isCalibrated Then
				If _fontSelectorMode = 0 Then
					LabelFormPanel.BackColor = Color.Lime
				Else
					LabelFormPanel.BackColor = Color.RoyalBlue
				End If
			Else
				' Suppressing the key stops the new line from being entered, and the red panel
				' shows the user that the label is full.
				e.SuppressKeyPress = True
				LabelFormPanel.BackColor = Color.Red
			End If

			' The flag only holds for one key press and is worked out again on the next one.
			_isCalibrated = False
		Catch ex As Exception
		End Try
	End Sub

	Private Sub EditTabStops(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdjustTabStopsToolStripMenuItem.Click
		Dim tabStopsForm As New frmLabelTabStops With {.RTB = LabelContentsRTB}
		tabStopsForm.ShowDialog()
		' The dialog's RTF is copied back only on OK.
		If tabStopsForm.DialogResult = DialogResult.OK Then
			LabelContentsRTB.Rtf = tabStopsForm.RTB.Rtf
			LabelContentsRTB.Invalidate()
		End If
	End Sub

End Class
