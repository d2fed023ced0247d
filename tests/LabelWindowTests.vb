Imports System.Text.RegularExpressions
Imports HarmonyLib

Public Class LabelWindowTests
    ''' <summary>Closes every message box that opens while the returned timer runs (the demo notice).</summary>
    Friend Shared Function AnswerMessageBoxes() As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then f.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub SavingAnExistingLabelKeepsItsDescription()
        NewDataFolder()
        Dim sheet As String = "12R" ' one of the default sheets
        Dim lbl As New clsCareLabel With {.LabelDescr = "WOOL JUMPER", .LabelForm = sheet, .RTF_Text = "{\rtf1 A\par}"}
        lbl.SaveNewLabel("JUMPER")
        ' Set as the main window's Save hands them over.
        Using t As Timer = AnswerMessageBoxes(), sel As New frmLabelSelector With {.SaveLabel = True, .CurrentLabel = "JUMPER", .CurrentForm = sheet, .RtfText = lbl.RTF_Text,
                .FTable1 = "", .FTable2 = "", .FTable3 = "", .FCode1 = "", .FCode2 = "", .FCode3 = ""}
            sel.Show()
            sel.SaveToolStripButton.PerformClick()
        End Using
        Dim saved As New clsCareLabel
        saved.ReadLabel("JUMPER")
        Assert.Equal("WOOL JUMPER", saved.LabelDescr)
    End Sub

    <Fact>
    Public Sub LineSpacingFollowsEveryLineEnd()
        Dim label As New RichTextBox With {.Text = "ONE" & vbLf & "TWO" & vbLf & "THREE"}
        Using dlg As New frmLineSpacing With {.AdjRtf = label.Rtf}
            dlg.NumericUpDown1.Value = 20
            dlg.Show()
            dlg.OK_Button.PerformClick()
            Assert.Equal(3, Regex.Matches(dlg.AdjRtf, "\\par\\sa-20\s").Count)
            label.Rtf = dlg.AdjRtf
        End Using
        ' The text is untouched; Mono reads the last \par as one more line break.
        Assert.Equal("ONE" & vbLf & "TWO" & vbLf & "THREE" & vbLf, label.Text)
    End Sub

    Public Shared TabsSet As Integer()
    ''' <summary>Sees the stops handed to SelectionTabs, which Mono's RichTextBox drops.</summary>
    Public Shared Sub SeeTabs(value As Integer())
        TabsSet = value
    End Sub

    <Fact>
    Public Sub TabStopsAreTheOnesTyped()
        Dim spy As New Harmony("LabelWindowTests")
        spy.Patch(GetType(RichTextBox).GetProperty("SelectionTabs").GetSetMethod(), New HarmonyMethod(GetType(LabelWindowTests).GetMethod("SeeTabs")))
        Try
            Using dlg As New frmLabelTabStops With {.RTB = New RichTextBoxEx}
                dlg.TabTB.Text = "1,2,3"
                dlg.Show()
                dlg.OKBTN.PerformClick()
            End Using
            Assert.Equal({1, 2, 3}, TabsSet)
        Finally
            spy.UnpatchAll("LabelWindowTests")
        End Try
    End Sub
End Class
