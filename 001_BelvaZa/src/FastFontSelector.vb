Imports Microsoft.Win32
Public Class FastFontSelector


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    
        ' Subscribing here lets later Window-category preference changes reapply the system icon
        ' title font while the form is in use.
        AddHandler SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        'Adjusts the font based on user preference changes
        Me.Font = SystemFonts.IconTitleFont

    End Sub

    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)

        ' Only Window-category changes refresh the font; every other category is ignored.
        If e.Category = UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Public ReadOnly Property fontSelected() As String
        Get
            ' The selected item is converted to a String; the list holds only the printer font
            ' names added on load.
            Return CStr(ListBox1.SelectedItem)
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult lets a caller using ShowDialog tell OK from Cancel before reading
        ' fontSelected.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FastFontSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A fresh options object is created and read on every load.
        Dim userOptions As New clsUserOptionsFile
        userOptions.ReadOptionsFile()

        ' Empty slots are skipped, so the list holds zero to three names in slot order; for
        ' example, setting only fonts 1 and 3 gives two entries.
        If userOptions.PrinterFont1 <> String.Empty Then
            ListBox1.Items.Add(userOptions.PrinterFont1)
        End If

        If userOptions.PrinterFont2 <> String.Empty Then
            ListBox1.Items.Add(userOptions.PrinterFont2)
        End If

        If userOptions.PrinterFont3 <> String.Empty Then
            ListBox1.Items.Add(userOptions.PrinterFont3)
        End If

        userOptions = Nothing


    End Sub
End Class
