Imports App.Reporting

''' <summary>
''' The cut selection (frmIntfCut) against a local PostgreSQL database. Connection settings come from
''' BELVAZA_DB_SERVER, BELVAZA_DB_NAME, BELVAZA_DB_USER and BELVAZA_DB_PASSWORD (default localhost, belvaza).
''' </summary>
Public Class CutSelectionTests
    ''' <summary>
    ''' An unset or empty variable falls back to localhost for the server and to belvaza for every
    ''' other name, the password included.
    ''' </summary>
    Private Shared Function Env(name As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), If(name = "BELVAZA_DB_SERVER", "localhost", "belvaza"), value)
    End Function

    ''' <summary>A fresh cuts table made by the shipped cuts.sql with four cuts, the Interface options in
    ''' Options.xml, and the form open with every filter blank.</summary>
    Private Shared Function OpenForm(password As String, Optional moreCuts As Integer = 0) As frmIntfCut
        Dim csb As New Npgsql.NpgsqlConnectionStringBuilder With {.Host = Env("BELVAZA_DB_SERVER"), .Database = Env("BELVAZA_DB_NAME"), .Username = Env("BELVAZA_DB_USER"), .Password = Env("BELVAZA_DB_PASSWORD")}
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test output folder until it finds the folder that holds the
        ' repository; if none is found, dir becomes Nothing and the loop throws.
        While Not Directory.Exists(Path.Combine(dir.FullName, "001_BelvaZa")) : dir = dir.Parent : End While
        Using conn As New Npgsql.NpgsqlConnection(csb.ConnectionString)
            conn.Open()
            ' The table is dropped first so each test starts from the shipped schema with only the
            ' rows inserted here; the values follow the column order of cuts.sql.
            Dim sql As String = "DROP TABLE IF EXISTS cuts;" & File.ReadAllText(Path.Combine(dir.FullName, "001_BelvaZa", "src", "DBInterfaceClassLibrary", "cuts.sql")) &
                "INSERT INTO cuts VALUES ('1001','A','ST1','AB-19','2024-01-10','2024-02-01','2024-03-01',false,120), ('1001','B','ST1','AB-20','2024-01-10','2024-02-15','2024-03-01',false,80)," &
                " ('1002','','ST2','CD-19','2024-01-20','2024-03-10','2024-04-01',true,50), ('1003','','ST3','AB-29','2024-02-05','2024-03-20','2024-04-15',false,30);" &
                "INSERT INTO cuts (cut, quantity) SELECT 2000 + g, 1 FROM generate_series(1, @more) g;"
            Using cmd As New Npgsql.NpgsqlCommand(sql, conn)
                ' With more set to 97 the series adds cuts 2001 to 2097 with quantity 1; with 0 it
                ' adds no rows.
                cmd.Parameters.AddWithValue("more", moreCuts)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        NewDataFolder()
        ' The password is passed in rather than read from the environment, so a test can connect
        ' with a wrong one.
        Dim opts As New clsUserOptionsFile With {.IntfAuth = 1, .IntfUid = csb.Username, .IntfPass = password, .IntfServer = csb.Host, .IntfDB = csb.Database}
        ' The file is written new and then updated with the values set here, in that order.
        opts.WriteNewOptionsFile()
        opts.UpdateOptionsFile()
        ' Issue 8: a new file leaves these numbers empty (CInt("") throws) and UpdateSelections misses two.
        Dim doc As XDocument = XDocument.Load(ReportGridHelper.OptionsFilePath)
        For Each name As String In {"DTy", "OptionalFields", "IsSelect"}
            ' Zero is given so that the form can parse all three values when it loads.
            doc.Root.Element("Report").Element(name).Value = "0"
        Next
        doc.Save(ReportGridHelper.OptionsFilePath)
        Dim frm As New frmIntfCut
        frm.Show()
        ' Unchecked so the lists include every cut; the test that needs Exclude checks it itself.
        frm.ExcludeCKB.Checked = False
        Return frm
    End Function

    Private Shared Function LoadCuts(frm As frmIntfCut) As String()
        frm.LoadCutsBTN.PerformClick()
        ' Each list item is a string of cut, part, style and quantity, so a blank part leaves two
        ' spaces.
        Return frm.SelectCutsLB.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub RoutingStartingAndEndingListsThoseCutsAndOkHandsThemOn()
        Using frm As frmIntfCut = OpenForm(Env("BELVAZA_DB_PASSWORD"))
            frm.FromRoutingTB.Text = "AB"
            frm.ToRoutingTB.Text = "9"
            ' Routings must start with AB and end with 9: AB-19 and AB-29 pass, while AB-20 ends
            ' in 0 and CD-19 starts with CD.
            Assert.Equal({"1001 A ST1 120", "1003  ST3 30"}, LoadCuts(frm))
            frm.OKBTN.PerformClick()
            ' The chosen cuts fill SelectedCuts in list order, and the slot after the last one is
            ' Nothing.
            Assert.Equal({"1001 A ST1 120", "1003  ST3 30", Nothing}, ReportGridHelper.SelectedCuts.Take(3))
            ' OK also writes the From routing back to Options.xml.
            Assert.Equal("AB", XDocument.Load(ReportGridHelper.OptionsFilePath).Root.Element("Report").Element("FromRout").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DateRangeFiltersOnTheChosenDateType()
        Using frm As frmIntfCut = OpenForm(Env("BELVAZA_DB_PASSWORD"))
            frm.ScheduledRB.Checked = True
            frm.FromDateTB.Text = "03/01/2024"
            frm.ToDateTB.Text = "03/31/2024"
            ' Only 1002 (2024-03-10) and 1003 (2024-03-20) have their middle date in March, so the
            ' scheduled date is the one being filtered on.
            Assert.Equal({"1002  ST2 50", "1003  ST3 30"}, LoadCuts(frm))
            ' A mistyped date is left as typed, and marked red.
            For Each box As TextBox In {frm.FromDateTB, frm.ToDateTB}
                box.Text = "13/45/2024"
                ' Leave is invoked by reflection because the test moves no focus.
                GetType(frmIntfCut).GetMethod(box.Name & "_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {box, EventArgs.Empty})
            Next
            Assert.Equal("13/45/2024", frm.FromDateTB.Text)
            Assert.True(frm.DateRedPB.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AllCutsWarnsWhenThereAreMoreThanOneReportTakes()
        ' Four fixed rows and 97 extra rows are loaded, and the list shows 100 entries.
        Using frm As frmIntfCut = OpenForm(Env("BELVAZA_DB_PASSWORD"), 97)
            frm.SelectAllRB.Checked = True
            Assert.Equal(100, LoadCuts(frm).Length)
            Dim captions As New List(Of String)
            ' No is the answer to the warning, and the captions record which boxes appeared.
            Using t As Timer = LabelWindowTests.AnswerMessageBoxes(DialogResult.No, captions)
                frm.OKBTN.PerformClick()
            End Using
            ' Exactly one box appears, the warning, and nothing else is shown.
            Assert.Equal({"Care Production Interface"}, captions)
        End Using
    End Sub

    <Fact>
    Public Sub ExcludeLeavesOutFinishedCuts()
        Using frm As frmIntfCut = OpenForm(Env("BELVAZA_DB_PASSWORD"))
            frm.ExcludeCKB.Checked = True
            ' 1002 is the only row whose flag is true, so it is the one left out.
            Assert.Equal({"1001 A ST1 120", "1001 B ST1 80", "1003  ST3 30"}, LoadCuts(frm))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsNoSqlAndAnEmptyList()
        Using frm As frmIntfCut = OpenForm("wrong")
            ' The NoSql message box is modal: a timer in its loop records and closes it.
            Dim caption As String = Nothing
            ' This timer closes any form other than frm, not only message boxes, and keeps the
            ' caption of the box it closes.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If f IsNot frm Then caption = f.Text : f.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' The list comes back empty once the failed connection is reported.
            Assert.Empty(LoadCuts(frm))
            closer.Stop()
            Assert.Contains("NoSql", caption)
            ' With nothing listed, OK stays disabled.
            Assert.False(frm.OKBTN.Enabled)
        End Using
    End Sub
End Class
