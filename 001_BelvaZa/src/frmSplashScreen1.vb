Imports System.ComponentModel
Public Class frmSplashScreen1
    Inherits System.Windows.Forms.Form

    '============================================================================
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' Only the Window category refreshes the font; changes in any other preference category
        ' are ignored.
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Font = System.Drawing.SystemFonts.IconTitleFont
        End If
    End Sub

    '============================================================================
    Public Sub New()
        InitializeComponent()
        ' Keeps the font matched to the system icon title font whenever window preferences change.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        ' Sets the font once at construction, because the handler above runs only on later
        ' preference changes.
        Font = System.Drawing.SystemFonts.IconTitleFont
    End Sub

    '============================================================================
    Private Sub frmSplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        Copyright.Text = My.Application.Info.Copyright
        ' 1048576 bytes per MB, so 8589934592 bytes shows "8192.00 MB RAM".
        Memory.Text = Format(My.Computer.Info.TotalPhysicalMemory / 1048576, "0.00") + " MB RAM"
        OSDescr.Text = My.Computer.Info.OSFullName

        With SplitContainer1
            ' Panel2 stretches its title image to the panel size, while Panel1 repeats its image
            ' as tiles.
            .Panel2.BackgroundImageLayout = ImageLayout.Stretch
            .Panel2.BackgroundImage = App.Reporting.LocalizedResources.PelnetecTitle
            .Panel1.BackgroundImageLayout = ImageLayout.Tile
            .Panel1.BackgroundImage = App.Reporting.LocalizedResources.Pelnetec
        End With
        With TitleRTB
            ' The RTF carries its own font table, so this text keeps those fonts and sizes
            ' regardless of the form's Font.
            .Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang2055{\fonttbl{\f0\froman\fprq2\fcharset238 Times New Roman;}{\f1\fswiss\fprq2\fcharset238 MS Sans Serif;}{\f2\fswiss\fprq2\fcharset238 Arial;}}" & _
 "\viewkind4\uc1\pard\ql\b\i\f0\fs32 BSC\b0\i0\fs28\par\pard\f1\fs20\par\pard\f2\fs24 Advanced\f1\fs20\par" & _
 "\pard\f2\fs24 Version 2.0\par\f1\fs20 }"
            ' Color is applied after Rtf is loaded, because assigning Rtf replaces the text and
            ' its formatting.
            .SelectAll()
            .SelectionColor = Color.White
            ' Clearing the selection removes the highlight left by SelectAll.
            .SelectionLength = 0
            ' Stops the user from editing the title text.
            .ReadOnly = True
        End With
        ' Paints the form at once instead of waiting for queued paint messages.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' A click on either panel closes the splash screen early; both handlers do the same.
    ''' </summary>
    Private Sub SplitContainer1_Panel1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel1.MouseDown
        Close()
    End Sub
    Private Sub SplitContainer1_Panel2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseDown
        Close()
    End Sub

End Class
