Imports System.Reflection
Imports App.Reporting

Public Class StartupTests
    ''' <summary>
    ''' A second start: the options file exists, so the main form, made and shown as the application
    ''' framework does, loads straight to its window with no label.
    ''' </summary>
    <Fact>
    Public Sub MainFormLoadsWithAnOptionsFile()
        Dim rootPath As MethodInfo = GetType(frmCalrelinMain).GetMethod("GetDataRootPath", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim root As String = CStr(rootPath.Invoke(Nothing, Nothing))
        Directory.CreateDirectory(root)
        ReportGridHelper.DataRootPath = root
        ReportGridHelper.OptionsFilePath = Path.Combine(root, "Options.xml")
        ReportGridHelper.LabelsFormsPath = Path.Combine(root, "Labels")
        Directory.CreateDirectory(ReportGridHelper.LabelsFormsPath)
        Dim sheets As New clsCareForm
        sheets.CreateDefaultForms()
        Dim options As New clsUserOptionsFile
        options.WriteNewOptionsFile()
        options.UpdateOptionsFile()

        Dim main As frmCalrelinMain = Global.BelvaZa.My.MyProject.Forms.frmCalrelinMain
        main.Show()
        Application.DoEvents()
        Try
            Assert.True(main.Visible)
            Assert.False(main.LabelFormPanel.Visible)
            Assert.Equal(cNoForm, main.ToolStripStatusLabel2.Text)
            ' With a label open, Tab stays in its text until Ctrl+Tab switches it to moving between controls.
            main.LabelFormPanel.Visible = True
            Dim tabKey As MethodInfo = GetType(frmCalrelinMain).GetMethod("ProcessTabKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            Assert.False(CBool(tabKey.Invoke(main, {True})))
            GetType(frmCalrelinMain).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {New KeyEventArgs(Keys.Control Or Keys.Tab)})
            Assert.True(CBool(tabKey.Invoke(main, {True})))
        Finally
            main.Close()
        End Try
    End Sub
End Class
