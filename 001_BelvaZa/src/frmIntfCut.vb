' Lets the user set range filters for routing, date (by one of three date kinds), cut, sub and
' style, plus an exclude-finished flag, then fetch the matching cuts from the interface database
' and choose which ones go into ReportGridHelper.SelectedCuts. On load, the saved options file
' fills the fields. Load Cuts connects with credentials from that same file, passes the on-screen
' ranges to objIntf, stores the returned cuts in CutText and lists the first 100 non-blank ones.
' OK copies either the highlighted list items or the first 100 CutText slots into a fresh
' SelectedCuts array, writes the screen values back to the options file and closes. Cancel leaves
' SelectedCuts as a fresh empty array. Red and green picture boxes beside each range are refreshed
' on load and whenever a field loses focus.
Option Explicit On
Imports App.Reporting
Imports DBInterfaceClassLibrary
Imports MergeFileClassLibrary

Public Class frmIntfCut

    'Database connection object for processing requests

    Private connIntf As New SqlClient.SqlConnection

    ''' <summary>
    ''' Cut strings from the last GetCuts call, which replaces this whole array; a blank or Nothing
    ''' slot means no cut, and OK's all-cuts branch reads whatever the latest load left here.
    ''' </summary>
    Dim CutText(500) As String

    ''' <summary>
    ''' One instance serves the form's whole life, so the DataPath set in New holds for every Load
    ''' Cuts click.
    ''' </summary>
    Private objIntf As New ByteIntf
    '############################################################################################
    ' Set up the form, follow the system font and point the interface at its data path
    '############################################################################################
    Public Sub New()

        InitializeComponent()

        ' SystemEvents is application-wide, so this handler is tied to a static event rather than
        ' to anything owned by the form.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        Me.Font = SystemFonts.IconTitleFont

        ' DataPath is taken once, when the form is built. Later changes to DataRootPath are not
        ' seen by this form.
        objIntf.DataPath = CStr(ReportGridHelper.DataRootPath)

    End Sub
    '############################################################################################
    ' Read the options file and fill in the selection criteria.
    '############################################################################################
    Private Sub frmIntfCut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim opts As New clsUserOptionsFile

        HelpProvider1.HelpNamespace = ReportGridHelper.HelpFilePath

        ' Must run before the properties below are read, or the fields get the object's unloaded
        ' values.
        opts.ReadOptionsFile()

        FromRoutingTB.Text = opts.FromRout
        ToRoutingTB.Text = opts.ToRout

        ' Only 0 and 1 map to their own buttons; any other stored value, including 2, selects
        ' Projected.
        Select Case opts.DateType

            Case 0
                IssuedRB.Checked = True

            Case 1
                ScheduledRB.Checked = True

            Case Else
                ProjectedRB.Checked = True

        End Select

        FromDateTB.Text = opts.FromDate
        ToDateTB.Text = opts.ToDate

        FromCutTB.Text = opts.FromCut
        ToCutTB.Text = opts.ToCut

        FromSubTB.Text = opts.FromSub
        ToSubTB.Text = opts.ToSub

        FromStyleTB.Text = opts.FromStyle
        ToStyleTB.Text = opts.ToStyle

        'Exclude finished cuts?

        If opts.OptExclude = 0 Then
            ' The stored flag is inverted: 0 means exclude finished cuts, any other value means
            ' include them.
            ExcludeCKB.Checked = True
        Else
            ExcludeCKB.Checked = False
        End If

        'Assume that they want all cuts

        If opts.ISelect = 0 Then
            ' Setting Checked raises the CheckedChanged handlers, which switch the list box
            ' between no selection and multi-selection.
            SelectAllRB.Checked = True
        Else
            SingleCutRB.Checked = True
        End If

        ' Runs after every field is filled, so the marks reflect the loaded options before any
        ' field has had focus.
        UpdateRangeMarks()

    End Sub
    '############################################################################################
    ' Read the Intf master file and get all the relevant cuts
    '############################################################################################
    Private Sub LoadCutsBTN_Click(sender As Object, e As EventArgs) Handles LoadCutsBTN.Click

        ' Refills CutText from the database with the current screen ranges before the list box is
        ' rebuilt.
        getintfcuts()

        SelectCutsLB.Items.Clear()

        Dim ctr As Integer

        ' Only slots 0 through 99 are shown, matching the 100-cut cap that OK applies.
        For ctr = 0 To 99

            If Trim(CutText(ctr)) <> String.Empty Then
                SelectCutsLB.Items.Add(CutText(ctr))
            End If

        Next

        ListCountLabel.Text = Format(SelectCutsLB.Items.Count)

        ' With no cuts listed, OK stays disabled.
        OKBTN.Enabled = (SelectCutsLB.Items.Count > 0)

    End Sub
    '############################################################################################
    ' Create a cut list and save the selections.  Return to the caller.
    '############################################################################################
    Private Sub OKBTN_Click(sender As Object, e As EventArgs) Handles OKBTN.Click

        Dim ctr As Integer
        Dim idx As Integer

        ' New String(100) gives 101 slots, 0 through 100; at most 0 through 99 are filled below
        ' and the rest stay Nothing.
        ReportGridHelper.SelectedCuts = New String(100) {}

        If SingleCutRB.Checked Then

            ' Copies the highlighted items in SelectedItems order and stops after 100, so any
            ' further selections are dropped.
            For Each itm In SelectCutsLB.SelectedItems  'For Each cut selected in the list box...
                ReportGridHelper.SelectedCuts(ctr) = itm
                ctr += 1

                If ctr = 100 Then
                    Exit For

                End If
            Next

        Else


            ' ctr starts at 0 and equals idx + 1, so the exit fires right after idx 99; idx then
            ' stays 99 and the check below reads CutText(100), the first slot past those copied.
            For idx = 0 To 499
                ReportGridHelper.SelectedCuts(ctr) = CutText(idx)
                ctr += 1

                If ctr = 100 Then
                    Exit For
                End If
            Next

            ' A filled slot after the 100 copied means there were more cuts than one report takes.
            If Trim(CutText(idx + 1)) <> String.Empty Then

                ' Answering Yes goes on to save the options and close with only the first 100 cuts
                ' kept.
                Dim answer As MsgBoxResult = MsgBox("To much data for one station report " & vbCrLf & _
                              "TOO MUCH DATA?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Care Production Interface")

                ' Answering No leaves the dialog open without saving the options. SelectedCuts keeps
                ' the list just built.
                If answer = MsgBoxResult.No Then
                    Exit Sub

                End If


            End If

        End If

        ' Reading first gives Opts the file's current values for every property that is not
        ' assigned below.
        Dim Opts As New clsUserOptionsFile

        HelpProvider1.HelpNamespace = ReportGridHelper.HelpFilePath

        Opts.ReadOptionsFile()

        ' Assign the constraints from screen data
        Opts.FromRout = FromRoutingTB.Text
        Opts.ToRout = ToRoutingTB.Text

        ' Three separate tests rather than ElseIf; if no date button were checked, DateType would
        ' keep the value read from the file.
        If IssuedRB.Checked Then
            Opts.DateType = 0
        End If
        If ScheduledRB.Checked Then
            Opts.DateType = 1
        End If
        If ProjectedRB.Checked Then
            Opts.DateType = 2
        End If

        Opts.FromDate = FromDateTB.Text
        Opts.ToDate = ToDateTB.Text

        Opts.FromCut = FromCutTB.Text
        Opts.ToCut = ToCutTB.Text

        Opts.FromSub = FromSubTB.Text
        Opts.ToSub = ToSubTB.Text

        Opts.FromStyle = FromStyleTB.Text
        Opts.ToStyle = ToStyleTB.Text

        'Exclude finished cuts?

        If ExcludeCKB.Checked Then
            ' Same inverted mapping as on load: a checked box is stored as 0.
            Opts.OptExclude = 0
        Else
            Opts.OptExclude = 1
        End If

        'Assume that they want all cuts

        If SelectAllRB.Checked Then
            Opts.ISelect = 0
        Else
            Opts.ISelect = 1
        End If


        ' Saves what was assigned above; after Me.Close the caller reads SelectedCuts.
        Opts.UpdateSelections()

        Opts = Nothing

        Me.Close()

    End Sub
    '############################################################################################
    ' Given the filter criteria, retrieve the relevant cuts from the Intf database
    '############################################################################################
    Private Sub getintfcuts()

        'Run the SQL logic; this will create an array of cuts

        Dim DateTypeIndex As Integer
        ' Worked out from the controls, not the file, so an unsaved change on screen applies to
        ' this load.
        Dim AutoExclude As Boolean

        Dim Opts As New clsUserOptionsFile

        ' Uses the same 0, 1, 2 mapping that OK stores in DateType.
        If IssuedRB.Checked Then
            DateTypeIndex = 0
        ElseIf ScheduledRB.Checked Then
            DateTypeIndex = 1
        Else
            DateTypeIndex = 2
        End If

        If ExcludeCKB.Checked Then
            AutoExclude = True
        Else
            AutoExclude = False
        End If

        ' Read only for the connection settings and the IntfExtra and IntfQty values; ConnectDB
        ' overwrites this result on the next line.
        Dim OK As Boolean = Opts.ReadOptionsFile

        OK = objIntf.ConnectDB(Opts.IntfAuth, Opts.IntfUid, Opts.IntfPass, Opts.IntfServer, Opts.IntfDB, _
                               Opts.IntfExtra, Opts.IntfQty)
        ' A failed connect only shows a message; the constraints are still loaded and GetCuts
        ' still runs.
        If OK = False Then
            MsgBox(LocalizedResources.NoSql, MsgBoxStyle.Exclamation, "Only standard cuts can be selected without the NoSql Option")
        End If

        ' The range text is passed exactly as it stands on screen, so dates arrive in whatever
        ' form the Leave handlers left them.
        objIntf.LoadConstraints(FromRoutingTB.Text, ToRoutingTB.Text, DateTypeIndex, FromDateTB.Text, ToDateTB.Text, _
                                FromCutTB.Text, ToCutTB.Text, FromSubTB.Text, ToSubTB.Text, FromStyleTB.Text, _
                                ToStyleTB.Text, AutoExclude, Opts.IntfExtra, Opts.IntfQty)


        ' Replaces CutText with the returned array, so no cuts from an earlier load remain.
        CutText = objIntf.GetCuts

        ' Each Load Cuts click connects and disconnects on its own.
        OK = objIntf.DisconnectDB

        Opts = Nothing

    End Sub
    '###########################################################################################
    ' On closing...
    '###########################################################################################
    Private Sub frmIntfCut_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Runs on every close, whether OK, Cancel or the window's close box ended the dialog.
        connIntf.Close()

    End Sub
    '###########################################################################################
    ' Clear the cut list and close
    '###########################################################################################
    Private Sub CnxBTN_Click(sender As Object, e As EventArgs) Handles CnxBTN.Click

        ' A fresh all-Nothing array tells the caller no cuts were chosen, even if an earlier OK
        ' had filled one.
        ReportGridHelper.SelectedCuts = New String(100) {}

        Me.Close()

    End Sub
    Private Sub HelpToolStripButton_Click(sender As Object, e As EventArgs) Handles HelpToolStripButton.Click
        ' Uses the namespace set from ReportGridHelper.HelpFilePath in the Load handler.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
    '###########################################################################################
    ' Multiform selection not allowed for All Cuts option
    '###########################################################################################
    Private Sub SelectAllRB_CheckedChanged(sender As Object, e As EventArgs) Handles SelectAllRB.CheckedChanged
        If Me.SelectAllRB.Checked Then
            ' In all-cuts mode nothing can be highlighted, and OK takes its list from CutText
            ' instead.
            Me.SelectCutsLB.SelectionMode = SelectionMode.None
        End If
    End Sub
    '###########################################################################################
    ' Format the data entered if it is valid.  Then verify them.
    '###########################################################################################
    Private Sub FromDateTB_Leave(sender As Object, e As EventArgs) Handles FromDateTB.Leave
        ' Text with a slash is parsed by CDate using the current culture. Text that is no date
        ' is left as typed, and the red mark shows.
        If Me.FromDateTB.Text.Contains("/") = True Then
            ' Text with a slash is only reformatted when it already parses; an invalid date is
            ' kept as typed.
            If IsDate(Me.FromDateTB.Text) Then Me.FromDateTB.Text = Format(CDate(Me.FromDateTB.Text), "MM/dd/yyyy")
        ElseIf Me.FromDateTB.Text.Length > 5 Then
            ' Eight digits such as 12312023 become 12/31/2023; text of five or fewer characters
            ' without a slash is left untouched.
            Me.FromDateTB.Text = String.Format("{0}/{1}/{2}", Me.FromDateTB.Text.Substring(0, 2), _
                                              Me.FromDateTB.Text.Substring(2, 2), _
                                               Me.FromDateTB.Text.Substring(4))
            If IsDate(Me.FromDateTB.Text) Then Me.FromDateTB.Text = Format(CDate(Me.FromDateTB.Text), "MM/dd/yyyy")
        End If
        ' Red and green are exact opposites: green only when both ends parse as dates, red when
        ' either does not.
        DateRedPB.Visible = Not ((IsDate(Me.FromDateTB.Text) And IsDate(Me.ToDateTB.Text)))
        dateGreenPB.Visible = IsDate(Me.FromDateTB.Text) And (IsDate(Me.ToDateTB.Text))
    End Sub
    '###########################################################################################
    ' Initialize the icons
    '###########################################################################################
    Private Sub UpdateRangeMarks()
        ' Applies the same rules as the individual Leave handlers, all at once.
        DateRedPB.Visible = Not ((IsDate(Me.FromDateTB.Text) And IsDate(Me.ToDateTB.Text)))
        dateGreenPB.Visible = IsDate(Me.FromDateTB.Text) And (IsDate(Me.ToDateTB.Text))

        ' Trim of Nothing yields an empty string, so an unset box counts as blank; red when either
        ' end is blank, green only when both are filled.
        CutRedPB.Visible = Trim(Me.FromCutTB.Text) = String.Empty Or Trim(Me.ToCutTB.Text) = String.Empty
        CutGreenPB.Visible = Trim(Me.FromCutTB.Text) <> String.Empty And Trim(Me.ToCutTB.Text) <> String.Empty

        SubRedPB.Visible = Trim(Me.FromSubTB.Text) = String.Empty Or Trim(Me.ToSubTB.Text) = String.Empty
        SubGreenPB.Visible = Trim(Me.FromSubTB.Text) <> String.Empty And Trim(Me.ToSubTB.Text) <> String.Empty

        StyleRedPB.Visible = Trim(Me.FromStyleTB.Text) = String.Empty Or Trim(Me.ToStyleTB.Text) = String.Empty
        StyleGreenPB.Visible = Trim(Me.FromStyleTB.Text) <> String.Empty And Trim(Me.ToStyleTB.Text) <> String.Empty

        RoutingRedPB.Visible = Trim(Me.FromRoutingTB.Text) = String.Empty Or Trim(Me.ToRoutingTB.Text) = String.Empty
        RoutingGreenPB.Visible = Trim(Me.FromRoutingTB.Text) <> String.Empty And Trim(Me.ToRoutingTB.Text) <> String.Empty

    End Sub
    '###########################################################################################
    ' Format the data entered if it is valid.  Then verify it.
    '###########################################################################################
    Private Sub ToDateTB_Leave(sender As Object, e As EventArgs) Handles ToDateTB.Leave

        With Me.ToDateTB
            ' Same rules as FromDateTB_Leave: reformat text that has a slash if it parses, split
            ' digit runs longer than five characters into 2/2/rest first.
            If .Text.Contains("/") = True Then
                If IsDate(.Text) Then .Text = Format(CDate(.Text), "MM/dd/yyyy")
            ElseIf .Text.Length > 5 Then
                .Text = String.Format("{0}/{1}/{2}", .Text.Substring(0, 2), _
                                                   .Text.Substring(2, 2), _
                                                    .Text.Substring(4))
                If IsDate(.Text) Then .Text = Format(CDate(.Text), "MM/dd/yyyy")
            End If
            ' Rechecks the From box too, because the shared date marks depend on both ends.
            DateRedPB.Visible = Not ((IsDate(Me.FromDateTB.Text) And IsDate(.Text)))
            dateGreenPB.Visible = IsDate(Me.FromDateTB.Text) And (IsDate(.Text))
        End With

    End Sub
    '###########################################################################################
    ' Verify the data entered as valid cut data
    '###########################################################################################
    Private Sub FromCutTB_Leave(sender As Object, e As EventArgs) Handles FromCutTB.Leave
        ' Both ends are rechecked, so whichever field the user leaves last decides the marks.
        CutRedPB.Visible = Trim(Me.FromCutTB.Text) = String.Empty Or Trim(Me.ToCutTB.Text) = String.Empty
        CutGreenPB.Visible = Trim(Me.FromCutTB.Text) <> String.Empty And Trim(Me.ToCutTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the data entered as valid cut data
    '###########################################################################################
    Private Sub ToCutTB_Leave(sender As Object, e As EventArgs) Handles ToCutTB.Leave
        ' Same pair test as the From handler, so leaving either box gives the same result.
        CutRedPB.Visible = Trim(Me.FromCutTB.Text) = String.Empty Or Trim(Me.ToCutTB.Text) = String.Empty
        CutGreenPB.Visible = Trim(Me.FromCutTB.Text) <> String.Empty And Trim(Me.ToCutTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the data entered as valid cut data
    '###########################################################################################
    Private Sub FromSubTB_Leave(sender As Object, e As EventArgs) Handles FromSubTB.Leave
        ' Shows red until both sub bounds have non-blank text.
        SubRedPB.Visible = Trim(Me.FromSubTB.Text) = String.Empty Or Trim(Me.ToSubTB.Text) = String.Empty
        SubGreenPB.Visible = Trim(Me.FromSubTB.Text) <> String.Empty And Trim(Me.ToSubTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the data entered as valid cut data
    '###########################################################################################
    Private Sub ToSubTB_Leave(sender As Object, e As EventArgs) Handles ToSubTB.Leave
        ' Same test as FromSubTB_Leave.
        SubRedPB.Visible = Trim(Me.FromSubTB.Text) = String.Empty Or Trim(Me.ToSubTB.Text) = String.Empty
        SubGreenPB.Visible = Trim(Me.FromSubTB.Text) <> String.Empty And Trim(Me.ToSubTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the data entered as valid style
    '###########################################################################################
    Private Sub FromStyleTB_Leave(sender As Object, e As EventArgs) Handles FromStyleTB.Leave
        ' Only checks that both style bounds are non-blank, not what they contain.
        StyleRedPB.Visible = Trim(Me.FromStyleTB.Text) = String.Empty Or Trim(Me.ToStyleTB.Text) = String.Empty
        StyleGreenPB.Visible = Trim(Me.FromStyleTB.Text) <> String.Empty And Trim(Me.ToStyleTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the data entered as valid style
    '###########################################################################################
    Private Sub ToStyleTB_Leave(sender As Object, e As EventArgs) Handles ToStyleTB.Leave
        ' Same test as FromStyleTB_Leave.
        StyleRedPB.Visible = Trim(Me.FromStyleTB.Text) = String.Empty Or Trim(Me.ToStyleTB.Text) = String.Empty
        StyleGreenPB.Visible = Trim(Me.FromStyleTB.Text) <> String.Empty And Trim(Me.ToStyleTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the routing being entered
    '###########################################################################################
    Private Sub FromRoutingTB_Leave(sender As Object, e As EventArgs) Handles FromRoutingTB.Leave
        'Routing
        RoutingRedPB.Visible = Trim(Me.FromRoutingTB.Text) = String.Empty Or Trim(Me.ToRoutingTB.Text) = String.Empty
        ' Green only when both routing bounds are non-blank, the exact opposite of the red line
        ' above.
        RoutingGreenPB.Visible = Trim(Me.FromRoutingTB.Text) <> String.Empty And Trim(Me.ToRoutingTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Verify the routing being entered
    '###########################################################################################
    Private Sub ToRoutingTB_Leave(sender As Object, e As EventArgs) Handles ToRoutingTB.Leave
        'Routing
        RoutingRedPB.Visible = Trim(Me.FromRoutingTB.Text) = String.Empty Or Trim(Me.ToRoutingTB.Text) = String.Empty
        ' Same test as FromRoutingTB_Leave.
        RoutingGreenPB.Visible = Trim(Me.FromRoutingTB.Text) <> String.Empty And Trim(Me.ToRoutingTB.Text) <> String.Empty
    End Sub
    '###########################################################################################
    ' Multiform?
    '###########################################################################################
    Private Sub SingleCutRB_CheckedChanged(sender As Object, e As EventArgs) Handles SingleCutRB.CheckedChanged
        If Me.SingleCutRB.Checked Then
            ' MultiExtended allows Shift and Ctrl selection, so OK can copy several highlighted
            ' cuts.
            Me.SelectCutsLB.SelectionMode = SelectionMode.MultiExtended
        End If
    End Sub
    '###########################################################################################
    ' Follow the system font when the user changes it.
    '###########################################################################################
    Public Sub SystemEvents_UserPreferenceChanged(ByVal Sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)

        ' Other preference categories are ignored; only a Window change reapplies the icon title
        ' font.
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont

        End If

    End Sub
End Class
