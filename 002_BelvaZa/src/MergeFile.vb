' Keeps named merge sets, each a File element with a Name, a Description and numbered Line rows
' holding a Qty and ten values Var0 to Var9, in a mergefiles.xml document under a single
' MergeFiles root. Every method takes a folder, joins "mergefiles.xml" onto it, loads the whole
' document, queries it with LINQ to XML and, for writes, saves the whole document back. Instance
' methods exchange data through the fields: callers fill Name, Description, Qty and Var before
' saving or updating, and the read and count methods fill those fields, plus LabelRowCount, for
' the caller to read afterwards. A set is matched by the first Name descendant of each File
' element, and a row is matched by comparing its lno attribute text with the row number's
' ToString.
Imports System.Xml.Linq
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Text


''' <summary>
''' One instance acts as a buffer for one merge set and one of its rows at a time, so a save or
''' update writes whatever the last read or assignment left in the fields.
''' </summary>
Public Class MergeFile
#Region " Class Variables "
    ''' <summary>
    ''' Set only through DataPath and read by no method; each takes a folder argument instead.
    ''' </summary>
    Private f_mergepath As String
    Private f_name As String
    Private f_descr As String
    Private f_qty As Integer
    Private f_index As Integer
    ''' <summary>
    ''' Declared with upper bound 10, so it has eleven slots; only indices 0 to 9 map to Var0 to
    ''' Var9 in the XML.
    ''' </summary>
    Private f_var(10) As String
    ''' <summary>
    ''' Filled only by the two CountLabels overloads, which reset it to zero at their start.
    ''' </summary>
    Private f_LabelRowCount As Integer

#End Region

#Region " Properties "
    ''' <summary>
    ''' The value is untyped, so anything whose ToString gives a folder works; "labels" becomes
    ''' "labels\mergefiles.xml", and "labels\" gets no second backslash.
    ''' </summary>
    Public WriteOnly Property DataPath()
        Set(ByVal value)
            Dim savepath As New Text.StringBuilder
            savepath.Append(value)
            If value.ToString.EndsWith("\") Then
                savepath.Append("mergefiles.xml")
            Else
                savepath.Append("\")
                savepath.Append("mergefiles.xml")
            End If
            f_mergepath = savepath.ToString
        End Set
    End Property

    Public Property Name() As String
        Get
            Return f_name
        End Get
        Set(ByVal Value As String)
            f_name = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return f_descr
        End Get
        Set(ByVal Value As String)
            f_descr = Value
        End Set
    End Property

    Public Property Qty() As Integer
        Get
            Return f_qty
        End Get
        Set(ByVal value As Integer)
            f_qty = value
        End Set
    End Property

    Public Property Findex() As Integer
        Get
            Return f_index
        End Get
        Set(ByVal Value As Integer)
            f_index = Value
        End Set
    End Property

    ''' <summary>
    ''' Hands out and takes the array itself, so a caller's changes to its elements reach f_var
    ''' directly, until ReadMergeFileLine swaps in a new array.
    ''' </summary>
    Public Property Var() As String()
        Get
            Return f_var
        End Get
        Set(ByVal Value As String())
            f_var = Value
        End Set
    End Property

    ''' <summary>
    ''' Valid only after a CountLabels call, since nothing else sets it.
    ''' </summary>
    Public ReadOnly Property LabelRowCount() As Integer
        Get
            Return f_LabelRowCount
        End Get
    End Property

#End Region

#Region " Methods "
    ''' <summary>
    ''' Appends a File entry with the current Name and Description and returns True once the
    ''' document is saved; when a save throws, the exception is swallowed and the function returns
    ''' its default, False.
    ''' </summary>
    Public Function SaveNewMergeFileBase(ByVal fpath As String) As Boolean

        Dim filebase As XElement
        Dim xd As XDocument

        Try
            ' CombinePath inserts the separator, so fpath must be the folder and not the file
            ' itself.
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)

            'add new file base entry
            filebase = xd.Descendants("MergeFiles").Last()
            ' The entry goes under the last MergeFiles element, and existing names aren't checked,
            ' so saving the same Name twice gives two File elements that later name queries both
            ' match.
            filebase.Add(New XElement("File", _
                                      New XElement("Name", f_name), _
                                      New XElement("Description", f_descr)))

            Try
                xd.Save(fpath)
                Return True
            Catch ex As Exception

            End Try

        Catch exFnf As FileNotFoundException
            'xml file dosen't exist


            Dim xdecb As New XDeclaration("1.0", "utf-8", "yes")
            ' A missing file is created from scratch with an XML declaration, a MergeFiles root
            ' and this first File entry, so the first set ever saved also creates the document.
            Dim xdocb() As Object = New Object() { _
              New XElement("MergeFiles", _
                New XElement("File", _
                             New XElement("Name", f_name), _
                             New XElement("Description", f_descr))) _
                     }
            xd = New XDocument(xdecb, xdocb)
            Try
                xd.Save(fpath)
                Return True
            Catch ex As Exception

            End Try

        End Try
    End Function

    ''' <summary>
    ''' Appends one Line with attribute lno = iCount, the current Qty and sVar(0) to sVar(9) to
    ''' every File whose Name equals the current Name, so sVar must have at least ten elements.
    ''' </summary>
    Public Function SaveNewMergefileLine(ByVal sVar() As String, ByVal iCount As Integer, ByVal fpath As String) As Boolean
        Dim ns As XNamespace = ""
        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")

        Dim xd As New XDocument

        Try
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            ' An ArgumentException from loading, such as from an invalid path, blanks sVar(0) in
            ' the caller's array and leaves the function returning False.
            xd = XDocument.Load(fpath)
        Catch ArgumentEx As ArgumentException
            sVar(0) = String.Empty
            Exit Function
        End Try

        'add a line to each file whose name is matched
        Dim files = From Fs In xd.Descendants(NF) _
        Where Fs.Descendants(NN).Value = f_name

        If files Is Nothing Then Return False


        ' Lines are only ever added, never replaced, so saving iCount 3 twice leaves two Line
        ' elements with lno "3"; UpdateMergeFileLine is the method that edits an existing row.
        For Each fs In files
            Dim addEl As New XElement("Line", _
                                           New XAttribute("lno", iCount), _
                                           New XElement("Qty", f_qty), _
                                           New XElement("Var0", sVar(0)), _
                                           New XElement("Var1", sVar(1)), _
                                           New XElement("Var2", sVar(2)), _
                                           New XElement("Var3", sVar(3)), _
                                           New XElement("Var4", sVar(4)), _
                                           New XElement("Var5", sVar(5)), _
                                           New XElement("Var6", sVar(6)), _
                                           New XElement("Var7", sVar(7)), _
                                           New XElement("Var8", sVar(8)), _
                                           New XElement("Var9", sVar(9)))
            fs.Add(addEl)
        Next

        xd.Save(fpath)
        Return True

    End Function

    ''' <summary>
    ''' Rewrites the Name and Description of a matching set from the current fields and saves; only
    ''' an InvalidCastException is caught, and then the function returns False.
    ''' </summary>
    Public Function UpdateMergeFileBase(ByVal fpath As String) As Boolean

        'for testing for files to be added
        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")
        Dim ND As XName = ns.GetName("Description")

        Dim files As IEnumerable(Of XElement)
        Dim xd As XDocument

        Try
            'open the file
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)
            'test to see if the file is a duplicate
            files = From Fs In xd.Descendants(NF) _
          Where Fs.Descendants(NN).Value = f_name
            'see if there actualy is a match
            If files Is Nothing Then Return False

            ' Value on a sequence is the Visual Basic XML axis property, which writes the first
            ' element in the sequence, so only the first matching File's Name and Description
            ' change.
            files.Elements(NN).Value = f_name
            files.Elements(ND).Value = f_descr
            xd.Save(fpath)
            Return True
        Catch ex As InvalidCastException

        End Try


        'find the file name and description then change the data
    End Function

    ''' <summary>
    ''' Values come from f_qty and f_var and go to the Line whose lno is iCount in each matching set.
    ''' </summary>
    Public Function UpdateMergeFileLine(ByVal iCount As Integer, ByVal fpath As String) As Boolean

        ' Builds the XName for every element the update touches once, before the query runs.
        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")

        Dim NIn As XName = ns.GetName("Line")

        Dim NQty As XName = ns.GetName("Qty")
        Dim NV0 As XName = ns.GetName("Var0")
        Dim NV1 As XName = ns.GetName("Var1")
        Dim NV2 As XName = ns.GetName("Var2")
        Dim NV3 As XName = ns.GetName("Var3")
        Dim NV4 As XName = ns.GetName("Var4")
        Dim NV5 As XName = ns.GetName("Var5")
        Dim NV6 As XName = ns.GetName("Var6")
        Dim NV7 As XName = ns.GetName("Var7")
        Dim NV8 As XName = ns.GetName("Var8")
        Dim NV9 As XName = ns.GetName("Var9")

        Dim files As IEnumerable(Of XElement)
        Dim xd As XDocument

        Try
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)
            'test to see if the file is a duplicate
            files = From Fs In xd.Descendants(NF) _
          Where Fs.Descendants(NN).Value = f_name
            'see if there actualy is a match
            If files Is Nothing Then Return False

            ' For each matched set, the rows are picked by the lno text, so iCount 2 matches lno
            ' "2" but not "02".
            For Each file In files

                Dim Lines = From Ln In file.Elements(NIn) _
                            Where Ln.Attribute("lno").Value = iCount.ToString

                For Each l In Lines
                    ' Writing Value through the Lines sequence sets the element of the first
                    ' matching Line, with f_qty turned into its text form.
                    Lines.Elements(NQty).Value = f_qty
                    Lines.Elements(NV0).Value = f_var(0)
                    Lines.Elements(NV1).Value = f_var(1)
                    Lines.Elements(NV2).Value = f_var(2)
                    Lines.Elements(NV3).Value = f_var(3)
                    Lines.Elements(NV4).Value = f_var(4)
                    Lines.Elements(NV5).Value = f_var(5)
                    Lines.Elements(NV6).Value = f_var(6)
                    Lines.Elements(NV7).Value = f_var(7)
                    Lines.Elements(NV8).Value = f_var(8)
                    Lines.Elements(NV9).Value = f_var(9)
                Next

            Next

            ' The document is saved only after every matched set has been visited, so a cast error
            ' midway leaves the file unchanged on disk.
            xd.Save(fpath)
            xd = Nothing
            Return True
        Catch exInv As InvalidCastException
            ' An InvalidCastException shows this message and a missing file is ignored; in both
            ' cases the function returns False.
            MsgBox("There was an error saving a merge file entry.  Check your data and save again.", MsgBoxStyle.Exclamation, "Invalid Entry")
        Catch EX As FileNotFoundException

        End Try
    End Function

    ''' <summary>
    ''' Looks up a set by mergeName and, on success, copies its Name and Description into the fields
    ''' and returns True.
    ''' </summary>
    Public Function ReadMergeFileBase(ByVal mergeName As String, ByVal fpath As String) As Boolean

        'for testing for files to be added
        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")
        Dim ND As XName = ns.GetName("Description")

        Dim files As IEnumerable(Of XElement)
        Dim xd As New XDocument

        Try
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            ' On FileNotFoundException a fresh document is written by SaveNewMergeFileBase; fpath
            ' already holds the full file path here, so its directory is passed back to be
            ' recombined.
            xd = XDocument.Load(fpath)
        Catch ex As FileNotFoundException
            'create a normal file base if it is missing
            Dim b As Boolean = SaveNewMergeFileBase(Path.GetDirectoryName(fpath))
            ' Even when the fresh file is written, xd is still the empty document created at
            ' declaration, so the lookup below finds nothing and the method returns False.
            If b = False Then
                MsgBox("Unable to Access Mergefiles.  This is a SERIOUS ERROR.  Contact Tech Support.", MsgBoxStyle.Critical, "File Error")
                Return False
            End If
        End Try

        'test to see if the file is a duplicate
        files = From Fs In xd.Descendants(NF) _
      Where Fs.Descendants(NN).Value = mergeName
        'see if there actualy is a match
        If Not files.Any() Then Return False

        'add as member variables to return
        f_name = files.Elements(NN).Value
        ' Value on the Elements sequence gives the first element's text, so with several
        ' same-named sets the first one's data is used.
        f_descr = files.Elements(ND).Value

        Return True

    End Function

    ''' <summary>
    ''' Loads row iCount of the set mergeName into Qty and Var; nothing is returned, and callers
    ''' read the properties afterwards.
    ''' </summary>
    Public Sub ReadMergeFileLine(ByVal mergeName As String, ByVal iCount As Integer, ByVal fpath As String)
        'Query the merge file
        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")

        Dim NIn As XName = ns.GetName("Line")
        Dim NIn_no As XName = ns.GetName("lno")

        Dim NQty As XName = ns.GetName("Qty")
        Dim NV0 As XName = ns.GetName("Var0")
        Dim NV1 As XName = ns.GetName("Var1")
        Dim NV2 As XName = ns.GetName("Var2")
        Dim NV3 As XName = ns.GetName("Var3")
        Dim NV4 As XName = ns.GetName("Var4")
        Dim NV5 As XName = ns.GetName("Var5")
        Dim NV6 As XName = ns.GetName("Var6")
        Dim NV7 As XName = ns.GetName("Var7")
        Dim NV8 As XName = ns.GetName("Var8")
        Dim NV9 As XName = ns.GetName("Var9")

        Try
            'also reset the old values
            ReDim f_var(10)


            Dim xd As XDocument
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)

            Dim files = From Fs In xd.Descendants(NF) _
              Where Fs.Descendants(NN).Value = mergeName

            If files Is Nothing Then Exit Try

            ' Qty is cleared before the loop, so it stays zero when no set matches.
            f_qty = 0

            'next find out merge item
            For Each file In files

                Dim Lines = From Ln In file.Elements(NIn) _
                            Where Ln.Attribute(NIn_no).Value = iCount.ToString

                ' With several matching sets, each pass overwrites the fields, so the last set's
                ' row wins.
                f_qty = Lines.Elements(NQty).Value
                f_var(0) = EmptyIfMissing(Lines.Elements(NV0).Value)
                f_var(1) = EmptyIfMissing(Lines.Elements(NV1).Value)
                f_var(2) = EmptyIfMissing(Lines.Elements(NV2).Value)
                f_var(3) = EmptyIfMissing(Lines.Elements(NV3).Value)
                f_var(4) = EmptyIfMissing(Lines.Elements(NV4).Value)
                f_var(5) = EmptyIfMissing(Lines.Elements(NV5).Value)
                f_var(6) = EmptyIfMissing(Lines.Elements(NV6).Value)
                f_var(7) = EmptyIfMissing(Lines.Elements(NV7).Value)
                f_var(8) = EmptyIfMissing(Lines.Elements(NV8).Value)
                f_var(9) = EmptyIfMissing(Lines.Elements(NV9).Value)
            Next


        Catch ex As InvalidOperationException
            ' An InvalidOperationException is reported with a message box, while a missing file
            ' silently leaves Qty and Var as they were reset above.
            MsgBox("Unable to open the merge file", MsgBoxStyle.Information, "No label file")
            Exit Sub
        Catch EX As FileNotFoundException

        End Try

    End Sub

    ''' <summary>
    ''' Visual Basic treats Nothing and "" as equal in a string comparison, so a missing element,
    ''' whose sequence Value is Nothing, comes back as String.Empty and other text passes through
    ''' unchanged.
    ''' </summary>
    Private Shared Function EmptyIfMissing(ByVal iPut As String) As String
        If iPut = String.Empty Then Return String.Empty
        Return iPut
    End Function

    ''' <summary>
    ''' Walks rows lno 0, 1, 2 and so on up to 99 of the set mergeName, summing their Qty into the
    ''' return value and counting the non-blank rows in f_LabelRowCount.
    ''' </summary>
    Public Function CountLabels(ByVal mergeName As String, ByVal fpath As String) As Integer

        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")

        Dim NIn As XName = ns.GetName("Line")
        Dim NIn_no As XName = ns.GetName("lno")

        Dim NQty As XName = ns.GetName("Qty")
        Dim NV0 As XName = ns.GetName("Var0")
        Dim NV1 As XName = ns.GetName("Var1")
        Dim NV2 As XName = ns.GetName("Var2")
        Dim NV3 As XName = ns.GetName("Var3")
        Dim NV4 As XName = ns.GetName("Var4")
        Dim NV5 As XName = ns.GetName("Var5")
        Dim NV6 As XName = ns.GetName("Var6")
        Dim NV7 As XName = ns.GetName("Var7")
        Dim NV8 As XName = ns.GetName("Var8")
        Dim NV9 As XName = ns.GetName("Var9")

        'reset the label count to zero before starting
        f_LabelRowCount = 0

        Try
            Dim i As Integer

            Dim xd As XDocument
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)

            Dim files = From Fs In xd.Descendants(NF) _
              Where Fs.Descendants(NN).Value = mergeName

            If files Is Nothing Then Return 0

            Dim bVar As Boolean

            ' The row numbers must run on from 0 with no gaps, because the first blank row ends
            ' the whole count.
            For i = 0 To 99
                'next find out merge item
                For Each file In files
                    bVar = False
                    Dim Lines = From Ln In file.Elements(NIn) _
                                Where Ln.Attribute(NIn_no).Value = i.ToString

                    With Lines
                        ' Qty is summed before the blank test, so a zero-Qty row adds nothing; for
                        ' rows 0, 1 and 2 with Qty 5, Qty 0 with Var0 "A", and Qty 0 with all
                        ' values empty, the result is 5 and LabelRowCount is 2.
                        CountLabels += CDbl(.Elements(NQty).Value)

                        If CDbl(.Elements(NQty).Value) > 0 Then
                            bVar = True
                        ' In a string comparison, any non-empty text sorts after "", so the row
                        ' counts as used when it has any value, even with Qty 0.
                        ElseIf .Elements(NV0).Value > "" Or _
                                .Elements(NV1).Value > "" Or _
                                .Elements(NV2).Value > "" Or _
                                .Elements(NV3).Value > "" Or _
                                .Elements(NV4).Value > "" Or _
                                .Elements(NV5).Value > "" Or _
                                .Elements(NV6).Value > "" Or _
                                .Elements(NV7).Value > "" Or _
                                .Elements(NV8).Value > "" Or _
                                .Elements(NV9).Value > "" Then
                            bVar = True
                        End If
                    End With
                    If bVar = False Then
                        'variables are blank and Qty = 0 Then so exit
                        i = 100
                        Exit For
                    Else
                        'if we keep going then add +1 to the row count
                        f_LabelRowCount += 1
                    End If

                Next
            Next


        Catch ex As InvalidOperationException
            MsgBox("Unable to open the merge file", MsgBoxStyle.Information, "No label file")
            Exit Function
        Catch EX As FileNotFoundException

        End Try
    End Function

    ''' <summary>
    ''' Returns the Qty of row rowNumber, converted with CInt, and sets f_LabelRowCount to how many
    ''' matching sets have a non-zero Qty in that row before the first zero.
    ''' </summary>
    Public Function CountLabels(ByVal mergeName As String, ByVal rowNumber As Integer, ByVal fpath As String) As Integer

        Dim ns As XNamespace = ""

        Dim NF As XName = ns.GetName("File")
        Dim NN As XName = ns.GetName("Name")

        Dim NIn As XName = ns.GetName("Line")
        Dim NIn_no As XName = ns.GetName("lno")

        Dim NQty As XName = ns.GetName("Qty")

        'reset the label count to zero before starting
        f_LabelRowCount = 0

        Try

            Dim xd As XDocument
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)

            Dim files = From Fs In xd.Descendants(NF) _
              Where Fs.Descendants(NN).Value = mergeName

            If files Is Nothing Then Return 0

            'next find out merge item
            For Each file In files

                Dim Lines = From Ln In file.Elements(NIn) _
                            Where Ln.Attribute(NIn_no).Value = rowNumber.ToString

                ' Each matched set overwrites the return value, so with several sets the last one
                ' visited decides the result.
                CountLabels = CInt(Lines.Elements(NQty).Value)
                'see if the label is empty
                If CDbl(Lines.Elements(NQty).Value) = 0 Then
                    Exit For
                Else
                    f_LabelRowCount += 1
                End If

            Next


        Catch ex As InvalidOperationException
            MsgBox("Unable to open the merge file", MsgBoxStyle.Information, "No label file")
            Exit Function
        Catch EX As FileNotFoundException

        End Try
    End Function

    ''' <summary>
    ''' Returns the Name of every File in document order; a missing file gives the one-element array
    ''' {" "}, and a document with no File entries gives an empty array after the final ReDim
    ''' Preserve r(-1).
    ''' </summary>
    Public Shared Function GetMergeList(ByVal fpath As String) As String()
        'query the merge file
        Dim ns As XNamespace = ""
        Dim NF As XName = ns.GetName("File")
        Dim Nam As XName = ns.GetName("Name")
        Dim r() As String = {" "}

        Try

            Dim xd As XDocument
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)
            Dim i As Integer = 0
            Dim files = From Fs In xd.Descendants(NF) _
                Select Fs

            ' ReDim takes an upper bound, so r gets Count + 1 slots; ReDim Preserve r(i - 1) keeps
            ' the i names read.
            ReDim r(files.Count)
            If files Is Nothing Then Return r
            For Each file In files
                Try
                    ' An entry whose name can't be read is skipped without advancing i, so the
                    ' names that follow close the gap.
                    r(i) = file.Elements(Nam).Value
                    i += 1
                Catch ex As Exception
                    'If I get an error then ignore it
                    'just continue on with the next row
                    Continue For
                End Try
            Next
            'resize the array if rows were deleted
            ReDim Preserve r(i - 1)

            Return r

        Catch ex As FileNotFoundException

            Return r
        End Try

    End Function

    ''' <summary>
    ''' Removes every File whose Name equals mergeName and saves the document, returning True even
    ''' when nothing matched, the file is missing or the path is invalid.
    ''' </summary>
    Public Shared Function DeleteMergeFile(ByVal mergeName As String, ByVal fpath As String) As Boolean
        'query the merge file
        Dim ns As XNamespace = ""
        Dim NF As XName = ns.GetName("File")
        Dim Nam As XName = ns.GetName("Name")

        Try
            Dim xd As XDocument
            fpath = My.Computer.FileSystem.CombinePath(fpath, "mergefiles.xml")
            xd = XDocument.Load(fpath)

            Dim files = From Fs In xd.Descendants(NF) _
                         Where Fs.Descendants(Nam).Value = mergeName

            If files Is Nothing Then Return False

            Try
                ' ToList fixes the matches before any removal, because removing elements while
                ' still enumerating the lazy query over Descendants would disturb that
                ' enumeration.
                For Each file In files.ToList()
                    file.Remove()
                Next
            Catch exN As NullReferenceException

            End Try
            ' The save runs even when no set matched, rewriting the file with the same content.
            xd.Save(fpath)
        Catch ex As FileNotFoundException

        Catch exArg As ArgumentException
            'file path argument was incorrect
        End Try
        Return True
    End Function

#End Region

End Class
