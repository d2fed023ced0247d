' Handles the options form's events. Help buttons open a help topic chosen by the selected tab.
' Font check boxes, spin boxes and the cut/bundle radio buttons copy their state into form fields,
' with each flag stored as 1 or 0. The graphic files path is written straight into
' ReportGridHelper. Further handlers show or hide the SQL login fields, add or remove the data tab
' based on a Sentinel license value, and pick a printer before loading its fonts.
Imports App.Reporting

Partial Public Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    Private Sub ShowTabHelp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click, HelpToolStripMenuItem2.Click
        ' Each of the first five tab indexes opens its own topic in the shared help file; any
        ' other index does nothing.
        Select Case TabControl1.SelectedIndex
            Case 0
                Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, Topic180075)
            Case 1
                Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, Topic180104)
            Case 2
                Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, Topic180133)
            Case 3
                Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, Topic180162)
            Case 4
                Help.ShowHelp(Me, ReportGridHelper.HelpFilePath, HelpNavigator.Topic, Topic180191)
        End Select
    End Sub

    Private Sub ShowAboutBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Shown modally, so the options form waits until the splash form is closed.
        frmSplashScreen1.ShowDialog()
    End Sub

    Private Sub SyncBoldFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBold.CheckedChanged
        If CheckBoxBold.Checked = True Then
            ' Stored as 1 or 0 instead of a Boolean, the same convention as the underline, italic
            ' and cut flags.
            _boldFlag = 1
        Else
            _boldFlag = 0
        End If
    End Sub

    Private Sub SyncUnderlineFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUnderline.CheckedChanged
        If CheckBoxUnderline.Checked = True Then
            _underlineFlag = 1
        Else
            _underlineFlag = 0
        End If
    End Sub

    Private Sub SyncItalicFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxItalic.CheckedChanged
        If CheckBoxItalic.Checked = True Then
            _italicFlag = 1
        Else
            _italicFlag = 0
        End If
    End Sub

    Private Sub UpdateSelectedPoints(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownPoints.ValueChanged
        ' Keeps the Decimal value as the control returns it, so fractional point sizes pass
        ' through if the control allows them.
        _fontPoints = NumericUpDownPoints.Value
    End Sub

    Private Sub SaveGraphicFilesPath(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGraphicFiles.TextChanged
        ' This runs on every keystroke, so ReportGridHelper.GraphicFilesPath follows the text box as it is
        ' typed.
        ReportGridHelper.GraphicFilesPath = TextBoxGraphicFiles.Text
    End Sub

    Private Sub ShowGeneralHelp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Opens the help file without a topic, unlike the tab-specific help above.
        Help.ShowHelp(Me, ReportGridHelper.HelpFilePath)
    End Sub

    Private Sub ToggleSqlAuthFields(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SQLAuthRB.CheckedChanged
        ' All four login controls follow the same radio button, so they are hidden whenever SQL
        ' authentication is not selected.
        UserLbl.Visible = SQLAuthRB.Checked
        UserTB.Visible = SQLAuthRB.Checked
        PassLbl.Visible = SQLAuthRB.Checked
        PassTB.Visible = SQLAuthRB.Checked
    End Sub

    Private Sub CheckSentinelLicense(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableDataCKB.CheckedChanged

        ' Only a license user variable equal to 1 adds the data tab.
        If EnableDataCKB.Checked = True Then
            Dim activationConstant As Integer = 32 ' Given by product when license generated.
            Dim programNumber As Integer = 43      ' User program number for data
            Dim myKey As New clsSentinelKey

            Dim licence As New clsSentinelKeysLicense

            ' Starts at 0, so if any license call throws, the tab is not added.
            Dim UserVariable As Integer

            Dim retn As Integer
            Dim retnValue As Integer

            Try
                ' Initialize the Array of ulong
                retn = licence.Initialize_SOFTWARE_KEY()

                ' The outcome depends only on UserVariable afterwards, not on the return codes
                ' kept in retn and retnValue.
                retnValue = myKey.SFNTGetLicense(-1544223379, licence.SOFTWARE_KEY, 57907, activationConstant)

                ' Read the UserVariable
                retnValue = myKey.SFNTReadInteger(programNumber, UserVariable)
            Catch ex As Exception

            End Try

            If UserVariable = 1 Then
                EnableDataCKB.Visible = True

                ' Adds the stored _dataTabPage after the existing tabs.
                TabControl1.Controls.Add(_dataTabPage)
            End If

        Else
            Try
                ' Unchecking removes whatever page sits at index 4, the fifth tab; with fewer tabs
                ' the out-of-range exception is swallowed.
                TabControl1.Controls.Remove(TabControl1.TabPages(4))
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub NoOpHandlerThree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPath.Click

    End Sub

    Private Sub NoOpHandlerTwo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsAuthRB.CheckedChanged

    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so either change recomputes the flag from byCutRB: 1
    ''' for by cut, 0 for by bundle.
    ''' </summary>
    Private Sub SyncCutFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles byCutRB.CheckedChanged, ByBundleRB.CheckedChanged
        If byCutRB.Checked = True Then
            _cutFlag = 1
        Else
            _cutFlag = 0
        End If
    End Sub

    Private Sub SelectPrinter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPrinterBTN.Click
        Dim result As DialogResult = PrintDialog1.ShowDialog

        'determine outcome 

        Select Case result
            Case DialogResult.Cancel
                'Cancel button was clicked.
            Case DialogResult.OK
                'Use the printer that was selected.
                DMPrinterTB.Text = PrintDialog1.PrinterSettings.PrinterName
                ' Runs only after OK, once the chosen printer name is in the text box.
                LoadPrinterFonts()

        End Select
    End Sub

    Private Sub UpdateVarCount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' CInt rounds half to even, so a value of 2.5 gives 2 and 3.5 gives 4.
        _varCount = CInt(NumericUpDown1.Value)
    End Sub
End Class
