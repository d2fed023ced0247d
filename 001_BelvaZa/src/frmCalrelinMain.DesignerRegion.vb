Option Explicit On
Option Strict On

Partial Public Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
