' SKELETON - to be completed (issue 6).
Public Class frmFormEditor
    Inherits System.Windows.Forms.Form
    Public DfltForm As String
    Public CurrForm As String
    Public currentFormChanged As Boolean
End Class
