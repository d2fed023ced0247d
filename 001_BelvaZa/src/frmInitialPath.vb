' A folder-picker dialog for the save path, prefilled with the Documents folder. Confirming tries
' to create the folder and, only if it then exists, stores it in ReportGridHelper.LabelsFormsPath
' and returns OK. Loading also points ReportGridHelper.GraphicFilesPath at the Pictures folder,
' and the font follows the system icon-title font.
Imports App.Reporting
Imports Microsoft.Win32

Public Class frmInitialPath
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Font = SystemFonts.IconTitleFont

    End Sub
    Private _filePath As String
    Public ReadOnly Property FilePath() As String
        Get
            Return _filePath
        End Get
    End Property

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As UserPreferenceChangedEventArgs)
        Select Case e.Category
            Case UserPreferenceCategory.Window
                Font = SystemFonts.IconTitleFont
        End Select
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        _filePath = TextBox1.Text
        ' Creation errors are swallowed on purpose; the Exists check below decides success, so an
        ' empty or invalid path ends in the message box.
        Try
            System.IO.Directory.CreateDirectory(_filePath)
        Catch ex As Exception
        End Try

        If Not (System.IO.Directory.Exists(_filePath)) = True Then
            MsgBox("Invalid file save path name.", MsgBoxStyle.Exclamation, "Error Creating File Path")
            Exit Sub
        End If

        ' Only reached once the folder is confirmed to exist.
        ReportGridHelper.LabelsFormsPath = _filePath
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If InitialDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox1.Text = InitialDialog.SelectedPath
        End If
    End Sub

    Private Sub frmInitialPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while resolving the special folders is ignored, leaving the text box and
        ' GraphicFilesPath unchanged.
        Try
            Dim documentsFolder As New System.IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.Personal))
            ' A trailing backslash is appended, e.g. "C:\Users\x\Documents" becomes
            ' "C:\Users\x\Documents\".
            TextBox1.Text = documentsFolder.FullName & "\"
            Dim picturesFolder As New System.IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures))
            ReportGridHelper.GraphicFilesPath = picturesFolder.FullName & "\"
            Me.TopLevel = True

        Catch ex As Exception

        End Try
    End Sub

End Class
