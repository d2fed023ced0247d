Namespace Global.App.Reporting
    ''' <summary>
    ''' Names the program's strings by their offset in a string table that is not part of this
    ''' source. The table is not decoded and no texts are kept here: both members return the key
    ''' itself as text, so a message shows its key and a resource is found under its key.
    ''' </summary>
    Friend Module StringTable
        Public Function GetString(ByVal key As Integer) As String
            Return key.ToString()
        End Function

        Public Function Lookup(ByVal key As Integer) As String
            Return key.ToString()
        End Function
    End Module
End Namespace
