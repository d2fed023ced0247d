' SKELETON - to be completed (issue 6).
Public Class frmMergeFileEditor
    Inherits System.Windows.Forms.Form
    Public MName As String
End Class
