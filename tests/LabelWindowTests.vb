Imports System.Text.RegularExpressions
Imports HarmonyLib
Imports App.Reporting

Public Class LabelWindowTests
    ''' <summary>
    ''' Closes every message box that opens while the returned timer runs (the demo notice), with
    ''' the answer given, and adds each box's caption to captions.
    ''' </summary>
    Friend Shared Function AnswerMessageBoxes(Optional answer As DialogResult = DialogResult.Cancel, Optional captions As List(Of String) = Nothing) As Timer
        ' The timer ticks inside any modal loop, so boxes shown while it runs are still answered.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied first, because answering a box closes
                               ' it and changes the collection being read.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       ' Captions are recorded only when the caller passed a list.
                                       captions?.Add(f.Text)
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The caller owns the timer; disposing it through Using stops the answering.
        Return t
    End Function

    <Fact>
    Public Sub SavingAnExistingLabelKeepsItsDescription()
        NewDataFolder()
        Dim sheet As String = "12R" ' one of the default sheets
        Dim lbl As New clsCareLabel With {.LabelDescr = "WOOL JUMPER", .LabelForm = sheet, .RTF_Text = "{\rtf1 A\par}", .ImageProcess = FF097}
        lbl.SaveNewLabel("JUMPER")
        ' Set as the main window's Save hands them over.
        Using t As Timer = AnswerMessageBoxes(), sel As New frmLabelSelector With {.SaveLabel = True, .CurrentLabel = "JUMPER", .CurrentForm = sheet, .RtfText = lbl.RTF_Text,
                .FTable1 = "", .FTable2 = "", .FTable3 = "", .FCode1 = "", .FCode2 = "", .FCode3 = ""}
            sel.Show()
            ' The default sheets are in inches.
            Assert.Equal(Format(ReportGridHelper.ConvertUnits(0, ReportGridHelper.PrintUnits, 4.5F), FF092), sel.LabelFormWidth.Text)
            sel.SaveToolStripButton.PerformClick()
        End Using
        Dim saved As New clsCareLabel
        saved.ReadLabel("JUMPER")
        ' Saving through the selector keeps both the description and the ImageProcess value of the
        ' stored label.
        Assert.Equal({"WOOL JUMPER", FF097}, {saved.LabelDescr, saved.ImageProcess})
    End Sub

    <Fact>
    Public Sub SwitchingLabelsSavesTheOneShownAndDeleteLeavesNothingToSave()
        NewDataFolder()
        Dim rtb As New RichTextBox
        For Each name As String In {"SHIRT", "JACKET"}
            rtb.Text = name
            ' Each label gets its own sheet, so the test can show that switching keeps SHIRT on
            ' 12R.
            Dim lbl As New clsCareLabel With {.LabelDescr = name, .LabelForm = If(name = "SHIRT", "12R", "03R"), .RTF_Text = rtb.Rtf}
            lbl.SaveNewLabel(name)
        Next
        Dim captions As New List(Of String)
        ' Yes answers the prompt to save changes when the label shown is switched.
        Using t As Timer = AnswerMessageBoxes(DialogResult.Yes, captions), sel As New frmLabelSelector With {.CurrentLabel = "SHIRT"}
            sel.Show()
            sel.ComboBox1.SelectedItem = "SHIRT"
            sel.TextBoxDescription.Text = "EDITED"
            ' Switching away from the edited SHIRT saves it with its new description, and JACKET
            ' is left as it was stored.
            sel.ComboBox1.SelectedItem = "JACKET"
            Dim shirt As New clsCareLabel, jacket As New clsCareLabel
            shirt.ReadLabel("SHIRT") : jacket.ReadLabel("JACKET")
            Assert.Equal({"EDITED", "12R"}, {shirt.LabelDescr, shirt.LabelForm})
            Assert.Equal({"JACKET", "03R"}, {jacket.LabelDescr, jacket.LabelForm})
            rtb.Rtf = jacket.RTF_Text
            ' TrimEnd drops the line break that follows the last line of the RTF.
            Assert.Equal("JACKET", rtb.Text.TrimEnd())

            sel.ToolStripButton1.PerformClick()
            ' Only boxes shown after the delete are counted.
            captions.Clear()
            sel.ComboBox1.SelectedItem = "SHIRT"
            ' After the delete, switching labels does not prompt to save the deleted one.
            Assert.DoesNotContain("Changes Not Saved", captions)
        End Using
    End Sub

    <Fact>
    Public Sub StoredLabelIsUpdatedWithoutPlacementOrSheetAndDeletedWithEveryCopy()
        NewDataFolder()
        ' Two labels are stored under the same name.
        For i As Integer = 1 To 2
            Dim copy As New clsCareLabel With {.LabelDescr = "OLD", .LabelForm = "12R", .RTF_Text = ""}
            copy.SaveNewLabel("TWIN")
        Next
        ' The label selector leaves ImageProcess unset when no placement is checked.
        Dim edit As New clsCareLabel With {.LabelDescr = "NEW", .RTF_Text = "", .FTable1 = "", .FTable2 = "", .FTable3 = "", .FCode1 = "", .FCode2 = "", .FCode3 = ""}
        ' Neither a sheet nor ImageProcess is set, yet the stored label keeps 12R.
        edit.UpdateLabel("TWIN")
        Dim stored As New clsCareLabel
        stored.ReadLabel("TWIN")
        Assert.Equal({"NEW", "12R"}, {stored.LabelDescr, stored.LabelForm})
        ' The name is gone from the list, so every copy was deleted.
        edit.DeleteLabel("TWIN")
        Assert.DoesNotContain("TWIN", New clsCareLabel().GetLabelsList())
    End Sub

    <Fact>
    Public Sub LineSpacingFollowsEveryLineEnd()
        Dim label As New RichTextBox With {.Text = "ONE" & vbLf & "TWO" & vbLf & "THREE"}
        Using dlg As New frmLineSpacing With {.AdjRtf = label.Rtf}
            dlg.NumericUpDown1.Value = 20
            dlg.Show()
            dlg.OK_Button.PerformClick()
            ' 20 becomes \sa-20 after each \par, so three matches give one per line, the last line
            ' included.
            Assert.Equal(3, Regex.Matches(dlg.AdjRtf, "\\par\\sa-20\s").Count)
            label.Rtf = dlg.AdjRtf
        End Using
        ' The text is untouched; Mono reads the last \par as one more line break.
        Assert.Equal("ONE" & vbLf & "TWO" & vbLf & "THREE" & vbLf, label.Text)
    End Sub

    ''' <summary>
    ''' Shared, because the Harmony prefix is a shared method and has nowhere else to put what it
    ''' sees.
    ''' </summary>
    Public Shared TabsSet As Integer()
    ''' <summary>Sees the stops handed to SelectionTabs, which Mono's RichTextBox drops.</summary>
    Public Shared Sub SeeTabs(value As Integer())
        ' The prefix is a Sub, so the real setter still runs afterwards; its parameter is named
        ' value to match the setter's argument.
        TabsSet = value
    End Sub

    <Fact>
    Public Sub TabStopsAreTheOnesTyped()
        ' The id given here is the one UnpatchAll removes below.
        Dim spy As New Harmony("LabelWindowTests")
        spy.Patch(GetType(RichTextBox).GetProperty("SelectionTabs").GetSetMethod(), New HarmonyMethod(GetType(LabelWindowTests).GetMethod("SeeTabs")))
        Try
            ' The dialog writes its stops to RTB, so it is given a control to write to.
            Using dlg As New frmLabelTabStops With {.RTB = New RichTextBoxEx}
                dlg.TabTB.Text = "1,2,3"
                dlg.Show()
                dlg.OKBTN.PerformClick()
            End Using
            Assert.Equal({1, 2, 3}, TabsSet)
        Finally
            ' Unpatched in Finally, so later tests get the setter as it was even if an assertion
            ' fails.
            spy.UnpatchAll("LabelWindowTests")
        End Try
    End Sub
End Class
