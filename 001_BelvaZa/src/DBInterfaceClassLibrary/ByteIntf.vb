' SKELETON - to be completed (issue 12).
Namespace Global.DBInterfaceClassLibrary
    Public Class ByteIntf
        Public WriteOnly Property DataPath() As String
            Set(ByVal value As String)
            End Set
        End Property
        Public Function ConnectDB(ByVal auth As Integer, ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String, ByVal extraMode As Integer, ByVal extraQty As Integer) As Boolean
            Return False
        End Function
        Public Sub LoadConstraints(ByVal fromRouting As String, ByVal toRouting As String, ByVal dateType As Integer, ByVal fromDate As String, ByVal toDate As String, ByVal fromCut As String, ByVal toCut As String, ByVal fromSub As String, ByVal toSub As String, ByVal fromStyle As String, ByVal toStyle As String, ByVal excludeFinished As Boolean, ByVal extraMode As Integer, ByVal extraQty As Integer)
        End Sub
        Public Function GetCuts() As String()
            Dim cuts(100) As String
            Return cuts
        End Function
        Public Function DisconnectDB() As Boolean
            Return True
        End Function
    End Class
End Namespace
