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

	Private Sub InsertVariable1(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR1ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161945)
	End Sub
	Private Sub InsertVariable2(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR2ToolStripMenuItem.Click
		' Each template item inserts its placeholder at the caret and replaces any selected text.
		LabelContentsRTB.SelectedText = StringTable.GetString(161958)
	End Sub
	Private Sub InsertVariable3(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR3ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161971)
	End Sub
	Private Sub InsertVariable4(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR4ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161984)
	End Sub
	Private Sub InsertVariable5(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR5ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(161997)
	End Sub
	Private Sub InsertVariable6(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR6ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162010)
	End Sub
	Private Sub InsertVariable7(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR7ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162023)
	End Sub
	Private Sub InsertVariable8(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR8ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162036)
	End Sub
	Private Sub InsertVariable9(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR9ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162049)
	End Sub
	Private Sub InsertVariable10(ByVal sender As Object, ByVal e As System.EventArgs) Handles VAR10ToolStripMenuItem.Click
		LabelContentsRTB.SelectedText = StringTable.GetString(162062)
	End Sub

	Private Sub ShowHelpTopic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTSB.Click, HelpMI.Click
		Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, "AboutCalrelin.htm")
	End Sub

	' This code is from the following MS Article:
	' http://support.microsoft.com/kb/313642

	' **** The form MUST have KeyPreview = True

	Protected Overrides Sub OnKeyDown(ByVal args As KeyEventArgs)

		' If User pressed CTRL and TAB then implement tabstops
		If args.Modifiers = Keys.Control And args.KeyCode = Keys.Tab Then
			' Each Ctrl+Tab flips this flag, so pressing it twice returns to the first state.
			If _tabIntoLabel Then
				_tabIntoLabel = False
			Else
				_tabIntoLabel = True
			End If

		End If

		MyBase.OnKeyDown(args)
	End Sub
	Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean

		If _tabIntoLabel Then
			' If we do not want to do the normal stuff
			' that occurs when a user presses the Tab key,
			' return false now.
			Return False
		End If
		Return MyBase.ProcessTabKey(forward)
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

	Private Sub OpenRecentLabel(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click

		UpdateLabelContent(CType(sender, System.Windows.Forms.ToolStripMenuItem).Text)
		' cNoForm counts as no file, so printing stays off for it, just as for an empty path.
		PrintTSB.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm
		PrintMI.Enabled = _currentForm <> String.Empty And _currentForm <> cNoForm

		SaveTSB.Enabled = False
		SaveMI.Enabled = False

		' Only real file names go into the recent list.
		If _currentLabel <> String.Empty And _currentLabel <> cNoForm Then
			AddRecentFile(_currentLabel)
		End If

	End Sub

	Private Function MeasureTextSize(ByVal text As String, ByVal textFont As Font) As SizeF
		' An empty line is measured as the same fixed string used for charSize, so it still gets a
		' line height.
		If String.IsNullOrEmpty(text) Then
			text = StringTable.GetString(171933)
		End If

		Dim measureFont As New Font(textFont, textFont.Style)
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
		Dim lastCharPosition As Point = LabelContentsRTB.GetPositionFromCharIndex(LabelContentsRTB.Text.Length)
		Dim caretIndex As Integer = LabelContentsRTB.SelectionStart
		Dim selectionLength As Integer = LabelContentsRTB.SelectionLength
		Dim caretLine As Integer = LabelContentsRTB.GetLineFromCharIndex(caretIndex)
		Dim lineStartPosition As Point = LabelContentsRTB.GetPositionFromCharIndex(caretIndex)
		lineStartPosition.X = 0
		Dim caretColumn As Integer = caretIndex - LabelContentsRTB.GetCharIndexFromPosition(lineStartPosition)

		Dim caretLineSize, lastLineSize As SizeF
		Dim textLength As Integer = LabelContentsRTB.Text.Length
		Dim lastLine As Integer = LabelContentsRTB.GetLineFromCharIndex(textLength)
		' If measuring throws, the key is not suppressed and the panel colour stays as it was.
		Try
			' Only Return and Down can fill the label, so other keys (copy, arrows, keyboard
			' selection) leave the caret and the selection alone.
			If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
				' SelectionFont reads the font at the caret, so the caret is moved to the end to
				' measure the last line in its own font and then put back at caretIndex, with the
				' selection that the key replaces.
				LabelContentsRTB.SelectionStart = textLength
				lastLineSize = MeasureTextSize(LabelContentsRTB.Lines(lastLine), LabelContentsRTB.SelectionFont)
				LabelContentsRTB.SelectionStart = 0
				LabelContentsRTB.SelectionStart = caretIndex
				caretLineSize = MeasureTextSize(LabelContentsRTB.Lines(caretLine), LabelContentsRTB.SelectionFont)
				Dim charSize As SizeF = MeasureTextSize(StringTable.GetString(171933), LabelContentsRTB.SelectionFont)
				LabelContentsRTB.SelectionLength = selectionLength
			End If

			If lastCharPosition.Y + lastLineSize.Height + caretLineSize.Height >= LabelContentsRTB.Height And (e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down) Then
				_labelFull = True
			Else
				_labelFull = False
			End If

			If Not _labelFull Then
				If _dotMatrix = 0 Then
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
			_labelFull = False
		Catch ex As Exception
		End Try
	End Sub

	Private Sub EditTabStops(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdjustTabStopsToolStripMenuItem.Click
		Using tabStopsForm As New frmLabelTabStops With {.RTB = LabelContentsRTB}
			tabStopsForm.ShowDialog()
			' The dialog's RTF is copied back only on OK.
			If tabStopsForm.DialogResult = DialogResult.OK Then
				LabelContentsRTB.Rtf = tabStopsForm.RTB.Rtf
				LabelContentsRTB.Invalidate()
			End If
		End Using
	End Sub

	Private Sub MarkLabelModified(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelContentsRTB.TextChanged
		' Any change to the label's text or formatting leaves it unsaved; loading a label clears the flag again.
		_fileModified = True
		SaveTSB.Enabled = True
		SaveMI.Enabled = True
	End Sub

	Private Sub ExitProgram(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMI.Click
		' Closing runs ConfirmSaveOnClose, which saves a modified label.
		Me.Close()
	End Sub

	Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMI.Click
		Using about As New frmSplashScreen1
			about.ShowDialog()
		End Using
	End Sub

	Private Sub SwitchEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextModeMI.Click, GraphicModeMI.Click, GraphicsTSB.Click, TextTSB.Click
		' Graphic mode shows the graphics toolbar, text mode hides it; the menu checks the mode shown.
		Dim graphicMode As Boolean = sender Is GraphicModeMI Or sender Is GraphicsTSB
		ToolStrip2.Visible = graphicMode
		GraphicModeMI.Checked = graphicMode
		TextModeMI.Checked = Not graphicMode
	End Sub

	Private Sub InsertPicture(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureTSB.Click, PictureToolStripMenuItem.Click
		' The picture panel inserts the chosen image into the label by itself.
		Using pictureForm As New frmPicturePanel With {.PictureDirectory = ReportGridHelper.GraphicFilesPath}
			pictureForm.ShowForm()
		End Using
	End Sub

	Private Sub InsertCareSymbol(ByVal sender As Object, ByVal e As System.EventArgs) Handles CareSymbolTSB.Click, CareSymbolToolStripMenuItem.Click
		Using careForm As New frmCareSymbol
			careForm.ShowForm()
			' The form sets no DialogResult; RtfString is empty unless symbols were inserted.
			If careForm.RtfString <> String.Empty Then LabelContentsRTB.SelectedRtf = careForm.RtfString
		End Using
	End Sub

	Private Sub AdjustLineSpacing(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdjLinSpMI.Click
		Using spacingForm As New frmLineSpacing With {.AdjRtf = LabelContentsRTB.Rtf}
			If spacingForm.ShowDialog() = DialogResult.OK Then LabelContentsRTB.Rtf = spacingForm.AdjRtf
		End Using
	End Sub

	Private Sub ShowMarginCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarginCheckMI.Click
		Dim printing As New clsPrintingRoutines
		Using marginForm As New frmPrinterMarginCheck With {.RetVal = printing.CheckPrinterMargins(), .Units = _units}
			marginForm.ShowDialog()
		End Using
	End Sub

	Private Sub SelectFontColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontColorTSB.Click
		If ColorDialog1.ShowDialog() = DialogResult.OK Then LabelContentsRTB.SelectionColor = ColorDialog1.Color : MarkLabelModified(sender, e)
	End Sub

	Private Sub PrintLabel(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintTSB.Click, PrintMI.Click
		Using printForm As New frmPrintNormal With {.CurrentLabel = _currentLabel}
			printForm.ShowDialog()
		End Using
	End Sub

	''' <summary>
	''' The schedule chooses a label and either a merge set or a quantity; OK opens the print window
	''' for that label with the merge set loaded or the quantity in its first row.
	''' </summary>
	Private Sub ShowPrintSchedule(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintSchedMI.Click, VPrintSchedMI.Click
		Using schedule As New frmGridInputField With {.LabelName = _currentLabel}
			schedule.IntfCutRB.Enabled = IsDataInterfaceLicensed()
			schedule.ShowDialog()
			' The schedule hides itself, and Mono then leaves this window disabled.
			Me.Enabled = True
			If schedule.Tag = "OK" Then
				Using printForm As New frmPrintNormal With {.CurrentLabel = schedule.LabelName}
					If schedule.LabelQty > 0 Then
						printForm.DataGridViewPrintNormal.Rows(0).Cells(0).Value = schedule.LabelQty
					Else
						printForm.MergeName = schedule.MergeName
					End If
					printForm.ShowDialog()
				End Using
			End If
		End Using
	End Sub

	''' <summary>
	''' The schedule's cut selection needs the hardware key's data interface, read as the options
	''' screen reads it: the key's user variable must be exactly 1.
	''' </summary>
	Private Shared Function IsDataInterfaceLicensed() As Boolean
		Dim keyValue As Integer
		Using sentinel As New clsSentinelKey
			Dim licence As New clsSentinelKeysLicense
			Try
				licence.Initialize_SOFTWARE_KEY()
				sentinel.SFNTGetLicense(-1544223379, licence.SOFTWARE_KEY, 57907, 32)
				sentinel.SFNTReadInteger(43, keyValue)
			Catch ex As Exception
			End Try
		End Using
		Return keyValue = 1
	End Function

	Private Sub EditCaretLine(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertLineItem.Click, CopyLineMenuItem.Click, CutLineMenuItem.Click, PasteLineMenuItem.Click, DeleteLineMenuItem.Click
		' Each item acts on the caret's line of the label text. Copy and Cut put the line's text,
		' without its line end, on the clipboard; Insert and Paste add a new line above the caret's
		' line, Paste filling it from the clipboard.
		Dim lineIndex As Integer = LabelContentsRTB.GetLineFromCharIndex(LabelContentsRTB.SelectionStart)
		Dim lineStart As Integer = LabelContentsRTB.GetFirstCharIndexFromLine(lineIndex)
		Dim nextLineStart As Integer = LabelContentsRTB.GetFirstCharIndexFromLine(lineIndex + 1)
		If nextLineStart < 0 Then nextLineStart = LabelContentsRTB.TextLength + 1
		LabelContentsRTB.Select(lineStart, nextLineStart - lineStart - 1)
		If sender Is CopyLineMenuItem Or sender Is CutLineMenuItem Then LabelContentsRTB.Copy()
		If sender Is CutLineMenuItem Or sender Is DeleteLineMenuItem Then
			LabelContentsRTB.Select(lineStart, nextLineStart - lineStart)
			LabelContentsRTB.SelectedText = ""
		ElseIf sender Is InsertLineItem Or sender Is PasteLineMenuItem Then
			LabelContentsRTB.Select(lineStart, 0)
			LabelContentsRTB.SelectedText = vbLf
			LabelContentsRTB.Select(lineStart, 0)
			If sender Is PasteLineMenuItem Then LabelContentsRTB.Paste()
		End If
	End Sub

End Class
