'###########################################################################################
' The production database interface behind the cut selection (frmIntfCut). It reads the table
' of cuts that cuts.sql beside this file creates; PostgreSQL (Npgsql) stands in for the server.
'###########################################################################################
Namespace Global.DBInterfaceClassLibrary
    Public Class ByteIntf
        Private conn As Npgsql.NpgsqlConnection
        Private cmd As Npgsql.NpgsqlCommand
        Private _DataPath As String

        Public WriteOnly Property DataPath() As String
            Set(ByVal value As String)
                _DataPath = value
            End Set
        End Property
        '###################################################################################
        ' auth 0 signs in with the operating system's account, 1 with user and password. The
        ' extra labels (extraMode, extraQty) are added when printing, not to the cuts listed.
        '###################################################################################
        Public Function ConnectDB(ByVal auth As Integer, ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String, ByVal extraMode As Integer, ByVal extraQty As Integer) As Boolean
            Dim csb As New Npgsql.NpgsqlConnectionStringBuilder
            csb.Host = server
            csb.Database = database
            If auth = 1 Then
                csb.Username = user
                csb.Password = password
            End If
            Try
                conn = New Npgsql.NpgsqlConnection(csb.ConnectionString)
                conn.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        '###################################################################################
        ' Routing starting with / ending in; each range end and each date (MM/dd/yyyy) counts
        ' only when given. Every value goes in as a parameter.
        '###################################################################################
        Public Sub LoadConstraints(ByVal fromRouting As String, ByVal toRouting As String, ByVal dateType As Integer, ByVal fromDate As String, ByVal toDate As String, ByVal fromCut As String, ByVal toCut As String, ByVal fromSub As String, ByVal toSub As String, ByVal fromStyle As String, ByVal toStyle As String, ByVal excludeFinished As Boolean, ByVal extraMode As Integer, ByVal extraQty As Integer)
            Dim dateCol As String = {"issued", "scheduled", "projected"}(dateType)
            Dim bounds(,) As Object = {{dateCol, ">=", AsDate(fromDate)}, {dateCol, "<=", AsDate(toDate)}, {"cut", ">=", Trim(fromCut)}, {"cut", "<=", Trim(toCut)}, _
                                       {"subcut", ">=", Trim(fromSub)}, {"subcut", "<=", Trim(toSub)}, {"style", ">=", Trim(fromStyle)}, {"style", "<=", Trim(toStyle)}}
            Dim sql As String = "SELECT cut, subcut, style, quantity FROM cuts WHERE left(routing, length(@p0)) = @p0 AND right(routing, length(@p1)) = @p1"
            cmd = New Npgsql.NpgsqlCommand("", conn)
            cmd.Parameters.AddWithValue("p0", Trim(fromRouting))
            cmd.Parameters.AddWithValue("p1", Trim(toRouting))
            For i As Integer = 0 To 7
                If CStr(bounds(i, 2)) <> "" Then
                    sql &= " AND " & bounds(i, 0) & " " & bounds(i, 1) & " @p" & (i + 2)
                    cmd.Parameters.AddWithValue("p" & (i + 2), bounds(i, 2))
                End If
            Next
            If excludeFinished Then sql &= " AND NOT finished"
            cmd.CommandText = sql & " ORDER BY cut, subcut"
        End Sub
        Private Function AsDate(ByVal text As String) As Object
            Dim d As Date
            If Date.TryParseExact(Trim(text), "MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
        '###################################################################################
        ' The matching cuts as the list shows them, in at least 101 slots, blank after the last
        '###################################################################################
        Public Function GetCuts() As String()
            Dim found As New List(Of String)
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                Using rdr As Npgsql.NpgsqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        found.Add(String.Format("{0} {1} {2} {3}", rdr(0), rdr(1), rdr(2), rdr(3)))
                    End While
                End Using
            End If
            Dim cuts(Math.Max(100, found.Count)) As String
            found.CopyTo(cuts)
            Return cuts
        End Function
        Public Function DisconnectDB() As Boolean
            If conn IsNot Nothing Then conn.Close()
            Return True
        End Function
    End Class
End Namespace
