Public Class frmLineSpacing
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        'Assign Font with method to conform to User "Large Font" (120DPI) setting.
        Me.Font = SystemFonts.IconTitleFont 'Changes form font to match User settings.
    End Sub

    Private _AdjRtf As String
    Public Property AdjRtf() As String
        Get
            Return _AdjRtf
        End Get
        Set(ByVal value As String)
            _AdjRtf = value
        End Set
    End Property

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)

        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont 'Changes form font to match User settings.
        End If

    End Sub

    Private _CurrentLabel As String
    Public WriteOnly Property CurrentLabel() As Object
        Set(ByVal value As Object)
            _CurrentLabel = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The caller reads the result through AdjRtf after OK. On Cancel, AdjRtf keeps what the
        ' caller set.
        _AdjRtf = AddLineSpacing()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Keeps typed characters out so the help text stays as loaded.
        e.Handled = True 'Prevent textbox from being updated by user keypress.
    End Sub

    Private Function AddLineSpacing() As String
        Dim TempRes As String = _AdjRtf
        Dim ReturnStr As String
        Dim SearchLoc As Integer = 1
        Dim i As Integer
        Dim OrigRtfBegin As String = String.Empty
        Dim OrigRtfEnd As String = String.Empty
        Dim NewRtfBegin As String
        ' NumericUpDown1 runs from 0 to 990, so this value is 0 to -990; a setting of 20 writes
        ' "\sa-20".
        Dim SpaceAfter As Integer = Convert.ToInt32(NumericUpDown1.Value) * -1

        If SpaceAfter > 0 Then SpaceAfter *= -1 'Iff increment (pos) value, convert to -1340 from 1340 (1/15th inch).

        'Begin main While loop 
        If SpaceAfter <> 0 Then
            While SearchLoc > 0

                ' IndexOf returns -1 once no match is left, which ends the loop. The search starts
                ' at 1, so a match at index 0 is never taken.
                SearchLoc = TempRes.IndexOf("\par", SearchLoc)

                If SearchLoc > 0 Then
                    'Suffix of 32 - space, 13 - carriage return, 10 - line feed.
                    i = SearchLoc + 3
                    ' Walks from the "r" of "\par" up to the next space or line break, so the
                    ' new spacing command lands after that run.
                    Do While TempRes.Substring(i, 1) <> " " And Asc(TempRes.Substring(i, 1)) <> 13 And Asc(TempRes.Substring(i, 1)) <> 10
                        i = i + 1
                    Loop

                    'Reconstruct Add Blank Line after file:
                    OrigRtfBegin = TempRes.Substring(0, i)
                    OrigRtfEnd = TempRes.Substring(i)
                    NewRtfBegin = "\sa" + Format(SpaceAfter, "#0")

                    OrigRtfBegin += NewRtfBegin

                    If OrigRtfEnd.Substring(0, 3) = "\sa" Then

                        i = 1
                        Do While OrigRtfEnd.Substring(i, 1) <> " " And Asc(OrigRtfEnd.Substring(i, 1)) <> 13 And Asc(OrigRtfEnd.Substring(i, 1)) <> 32
                            i = i + 1
                        Loop

                        OrigRtfEnd = OrigRtfEnd.Substring(i)
                    End If

                    OrigRtfBegin += OrigRtfEnd

                    TempRes = OrigRtfBegin

                    ' Step past this match so the next search finds a later one.
                    SearchLoc = SearchLoc + 1

                End If
            End While
        End If
        'End Main While Loop

        If OrigRtfBegin = String.Empty Then
            ' Reached when the value is zero or no match was found, so the caller gets back the
            ' text it set.
            ReturnStr = _AdjRtf
        Else
            ReturnStr = OrigRtfBegin
        End If

        Return ReturnStr
    End Function

End Class
