''' <summary>
''' A borderless-scroll RichTextBox that lets its parent show through, repainting the parent after
''' each typed character unless ReportGridHelper.PreviewKeyPressed is set.
''' </summary>
Public Class TransparentRTB : Inherits RichTextBox

    Public Sub New()

        ScrollBars = RichTextBoxScrollBars.None
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)

    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim CP As CreateParams = MyBase.CreateParams
            ' 32 is WS_EX_TRANSPARENT, so siblings beneath paint first.
            CP.ExStyle = CP.ExStyle Or 32
            Return CP
        End Get
    End Property
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        MyBase.WndProc(m)

        If Not Parent Is Nothing And App.Reporting.ReportGridHelper.PreviewKeyPressed = False Then
            ' &H102 is WM_CHAR, so invalidating the parent redraws the background behind new text.
            If m.Msg = &H102 Then Parent.Invalidate()
        End If

    End Sub


End Class
