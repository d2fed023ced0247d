' SKELETON - to be completed (issue 5).
Partial Public Class frmCalrelinMain
    Private Sub LoadLabelFromDB(ByVal labelName As String)
    End Sub
    Private Function CautionSaveIsRecommended() As Boolean
        Return False
    End Function
    Private Sub SaveFile()
    End Sub
    Private Sub PageSetup(ByVal labelName As String)
    End Sub
    Private Sub UpdateLabelContent(ByVal labelName As String)
    End Sub
    Private Sub UpdateStandardFontTable(ByVal replacement As String, ByVal screenFont As Font)
    End Sub
End Class
