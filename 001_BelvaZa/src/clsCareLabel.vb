' Keeps one care label's settings as properties and stores them as "Document" entries under an "l"
' root in a single XML file whose path is fixed when the instance is built. SaveNewLabel appends
' an entry, UpdateLabel and UpdateLabelRTF rewrite entries whose Name matches, ReadLabel copies a
' matching entry into the properties, GetLabelsList returns the stored names and DeleteLabel
' removes matches. Each of these methods loads the whole file, changes it in memory and saves it
' back, so no document is held between calls. The PrintBackground setter also writes
' ReportGridHelper.PrintBackgroundCode, which is state shared beyond this label.
Imports System.IO
Imports App.Reporting

Public Class clsCareLabel
    ''' <summary>
    ''' The table, code and background fields start as empty strings, so they are written as empty
    ''' elements; LabelName, LabelDescr, RTF_Text, LabelForm, ImageProcess and FFLineSpacing stay
    ''' Nothing until set. Assigning m_PrintBackground directly leaves
    ''' ReportGridHelper.PrintBackgroundCode untouched here.
    ''' </summary>
    Sub New()
        m_FTable1 = String.Empty
        m_FTable2 = String.Empty
        m_FTable3 = String.Empty
        m_FCode1 = String.Empty
        m_FCode2 = String.Empty
        m_FCode3 = String.Empty
        m_Background = String.Empty
        m_PrintBackground = String.Empty
        ' The file path is worked out once here, so a later change to
        ' ReportGridHelper.LabelsFormsPath does not move this instance's file.
        m_SrcLabelFilePath = My.Computer.FileSystem.CombinePath(ReportGridHelper.LabelsFormsPath, clsCareGlobalsAndFunctions.LabelFileName)

    End Sub
    Private m_LabelName As String
    Property LabelName() As String
        Get
            Return m_LabelName
        End Get
        Set(ByVal value As String)
            m_LabelName = value
        End Set
    End Property
    Private m_LabelDescr As String
    Property LabelDescr() As String
        Get
            Return m_LabelDescr
        End Get
        Set(ByVal value As String)
            m_LabelDescr = value
        End Set
    End Property
    Private m_RTF_Text As String
    Property RTF_Text() As String
        Get
            Return m_RTF_Text
        End Get
        Set(ByVal value As String)
            m_RTF_Text = value
        End Set
    End Property
    ''' <summary>
    ''' ReadLabel fills this from element text by implicit conversion, so the stored text has to be
    ''' a whole number; writing goes the other way, for example 3 becomes "3".
    ''' </summary>
    Private m_DotMatrix As Integer
    Property DotMatrix() As Integer
        Get
            Return m_DotMatrix
        End Get
        Set(ByVal value As Integer)
            m_DotMatrix = value
        End Set
    End Property
    Private m_LabelForm As String
    Property LabelForm() As String
        Get
            Return m_LabelForm
        End Get
        Set(ByVal value As String)
            m_LabelForm = value
        End Set
    End Property
    Private m_FTable1 As String
    Property FTable1() As String
        Get
            Return m_FTable1
        End Get
        Set(ByVal value As String)
            m_FTable1 = value
        End Set
    End Property
    Private m_FTable2 As String
    Property FTable2() As String
        Get
            Return m_FTable2
        End Get
        Set(ByVal value As String)
            m_FTable2 = value
        End Set
    End Property
    Private m_FTable3 As String
    Property FTable3() As String
        Get
            Return m_FTable3
        End Get
        Set(ByVal value As String)
            m_FTable3 = value
        End Set
    End Property
    Private m_FCode1 As String
    Property FCode1() As String
        Get
            Return m_FCode1
        End Get
        Set(ByVal value As String)
            m_FCode1 = value
        End Set
    End Property
    Private m_FCode2 As String
    Property FCode2() As String
        Get
            Return m_FCode2
        End Get
        Set(ByVal value As String)
            m_FCode2 = value
        End Set
    End Property
    Private m_FCode3 As String
    Property FCode3() As String
        Get
            Return m_FCode3
        End Get
        Set(ByVal value As String)
            m_FCode3 = value
        End Set
    End Property
    Private m_Background As String
    Property Background() As String
        Get
            Return m_Background
        End Get
        Set(ByVal value As String)
            m_Background = value
        End Set
    End Property

    Private m_PrintBackground As String
    Property PrintBackground() As String
        Get
            Return m_PrintBackground
        End Get
        Set(ByVal value As String)
            m_PrintBackground = value
            ' Setting this property also changes ReportGridHelper.PrintBackgroundCode, which is shared
            ' state beyond this label.
            ReportGridHelper.PrintBackgroundCode = value
        End Set
    End Property
    Private m_ImageProcess As String
    Property ImageProcess() As String
        Get
            Return m_ImageProcess
        End Get
        Set(ByVal value As String)
            m_ImageProcess = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until set or read; SaveNewLabel and UpdateLabel replace Nothing with "2" before
    ''' writing, and that value then stays on this instance.
    ''' </summary>
    Private m_FFLineSpacing As String


    ''' <summary>
    ''' Every method reads and writes this one file, whose root "l" holds one "Document" child per
    ''' label.
    ''' </summary>
    Private m_SrcLabelFilePath As String
    Public Property FFLineSpacing As String
        Get
            Return m_FFLineSpacing
        End Get
        Set(ByVal value As String)
            m_FFLineSpacing = value
        End Set
    End Property

    ''' <summary>
    ''' The entry's Name comes from fname, not from LabelName. The Name is not checked against
    ''' existing entries first, so calling this twice with one name leaves two entries with that
    ''' Name.
    ''' </summary>
    Public Function SaveNewLabel(fname As String) As Boolean
        Dim xmlscrDoc As XDocument

        Try
            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)
            ' Runs only after a successful load, so a file created in the FileNotFoundException
            ' branch stores an empty FineLineSpacing when none was set.
            If m_FFLineSpacing Is Nothing Then m_FFLineSpacing = "2"
            ' Adds to the last element named "l" anywhere in the tree, which in a file built by
            ' this class is the root. A property that is Nothing gives an empty element, and the
            ' integer DotMatrix is written as its text.
            xmlscrDoc.Descendants("l").Last.Add(New XElement("Document", _
                                                                                                   New XElement("Name", fname), _
                                                                                                   New XElement("Descr", LabelDescr), _
                                                                                                   New XElement("RTF_Text", RTF_Text), _
                                                                                                   New XElement("DotMatrix", DotMatrix), _
                                                                                                   New XElement("FTable1", FTable1), _
                                                                                                   New XElement("FTable2", FTable2), _
                                                                                                   New XElement("FTable3", FTable3), _
                                                                                                   New XElement("FCode1", FCode1), _
                                                                                                   New XElement("FCode2", FCode2), _
                                                                                                   New XElement("FCode3", FCode3), _
                                                                                                   New XElement("FineLineSpacing", FFLineSpacing), _
                                                                                                   New XElement("LabelForm", LabelForm), _
                                                                                                   New XElement("Background", Background), _
                                                                                                   New XElement("PrintBackground", PrintBackground), _
                                                                                                   New XElement("ImageProcess", ImageProcess)))
            ' A failed save is swallowed and control falls through to End Function, so the caller
            ' gets False.
            Try
                xmlscrDoc.Save(m_SrcLabelFilePath)
                xmlscrDoc = Nothing
                Return True
            Catch ex As Exception
            End Try
        Catch ex As FileNotFoundException

            ' Only a missing file takes this branch; it builds a new document with a UTF-8
            ' declaration and an "l" root holding just this entry. Other load errors leave the
            ' method as exceptions.
            xmlscrDoc = New XDocument(New XDeclaration("1.0", "utf-8", "yes"), _
                                                      New XElement("l", New XElement("Document", _
                                                                                                   New XElement("Name", fname), _
                                                                                                   New XElement("Descr", LabelDescr), _
                                                                                                   New XElement("RTF_Text", RTF_Text), _
                                                                                                   New XElement("DotMatrix", DotMatrix), _
                                                                                                   New XElement("FTable1", FTable1), _
                                                                                                   New XElement("FTable2", FTable2), _
                                                                                                   New XElement("FTable3", FTable3), _
                                                                                                   New XElement("FCode1", FCode1), _
                                                                                                   New XElement("FCode2", FCode2), _
                                                                                                   New XElement("FCode3", FCode3), _
                                                                                                   New XElement("FineLineSpacing", FFLineSpacing), _
                                                                                                   New XElement("LabelForm", LabelForm), _
                                                                                                   New XElement("Background", Background), _
                                                                                                   New XElement("PrintBackground", PrintBackground), _
                                                                                                   New XElement("ImageProcess", ImageProcess))))
            ' As above, a failed save makes the function return False; success returns True.
            Try
                xmlscrDoc.Save(m_SrcLabelFilePath)
                xmlscrDoc = Nothing
                Return True
            Catch ex1 As Exception

            End Try

        End Try
    End Function

    ''' <param name="fname">New label name</param>
    ''' <returns>True: file will be edited, false: file will not be editd.
    '''          </returns>
    Public Function UpdateLabel(fname As String) As Boolean
        Dim xmlscrDoc As XDocument
        Try
            ' These elements are added to a matched entry that has no Background, PrintBackground
            ' or ImageProcess child, so the entry gains the element before it is filled.
            Dim bkg As XElement = New XElement("Background", "")
            Dim pbkg As XElement = New XElement("PrintBackground")
            Dim imgproc As XElement = New XElement("ImageProcess")

            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)

            ' The query is deferred and is evaluated on each enumeration; it selects every
            ' Document whose Name text equals fname.
            Dim lbls = From LabelNameNode As XElement In xmlscrDoc.Elements("l").Elements("Document") _
                                     Where LabelNameNode.Element("Name").Value = fname

            If lbls Is Nothing Then
                Return False
            Else
                For Each LabelNode In lbls
                    ' Inside this block each .Elements(...).Value uses the Visual Basic XML Value
                    ' extension property, which reads or writes the first element of the sequence,
                    ' gives Nothing when the sequence is empty and changes nothing when writing to
                    ' an empty sequence.
                    With lbls
                        .Elements("Name").Value = fname
                        .Elements("Descr").Value = LabelDescr
                        .Elements("RTF_Text").Value = RTF_Text
                        ' The integer is converted to text on assignment, for example 0 becomes
                        ' "0".
                        .Elements("DotMatrix").Value = DotMatrix

                        ' The constructor's empty-string defaults mean these six hold text unless
                        ' a caller has assigned Nothing.
                        .Elements("FTable1").Value = FTable1
                        .Elements("FTable2").Value = FTable2
                        .Elements("FTable3").Value = FTable3
                        .Elements("FCode1").Value = FCode1
                        .Elements("FCode2").Value = FCode2
                        .Elements("FCode3").Value = FCode3

                        Try
                            ' If the entry has no Background child, the write is ignored and the
                            ' read below gives Nothing; the template is then added and written.
                            ' Setting an existing element's Value to Nothing raises
                            ' ArgumentNullException, which is caught so that element keeps its old
                            ' text.
                            .Elements("Background").Value = Background
                            If .Elements("Background").Value Is Nothing Then
                                LabelNode.Add(bkg)
                                .Elements("Background").Value = Background
                            End If
                        Catch ex As ArgumentNullException

                        End Try
                        Try
                            ' Same pattern as Background: a missing element is added from the
                            ' template, and a Nothing value leaves the old text in place.
                            .Elements("PrintBackground").Value = PrintBackground
                            If .Elements("PrintBackground").Value Is Nothing Then
                                LabelNode.Add(pbkg)
                                .Elements("PrintBackground").Value = PrintBackground
                            End If

                        Catch ex As ArgumentNullException

                        End Try
                        Try
                            ' Same pattern again, for ImageProcess.
                            .Elements("ImageProcess").Value = ImageProcess
                            If .Elements("ImageProcess").Value Is Nothing Then
                                LabelNode.Add(imgproc)
                                .Elements("ImageProcess").Value = ImageProcess
                            End If
                        Catch ex As ArgumentNullException

                        End Try


                        ' This writes through the property, so the "2" default remains on the
                        ' instance after the update.
                        If FFLineSpacing Is Nothing Then FFLineSpacing = "2"

                        ' No element is added here; an entry without FineLineSpacing is left
                        ' without one.
                        .Elements("FineLineSpacing").Value = FFLineSpacing

                        Try
                            ' A Nothing LabelForm raises ArgumentNullException, which is caught,
                            ' and the stored form is kept.
                            .Elements("LabelForm").Value = LabelForm
                        Catch ex As ArgumentNullException

                        End Try
                    End With

                Next
            End If
            ' The file is saved even when no entry matched, rewriting the loaded content.
            xmlscrDoc.Save(m_SrcLabelFilePath)
            xmlscrDoc = Nothing


        Catch ex As InvalidCastException
            ' Shows the user a warning that the name is invalid or blank; the method still returns
            ' True.
            MsgBox("Operació cancel.lada, el nom introduit no és vàlid o s'ha escrit un nom en blanc.", MsgBoxStyle.Exclamation, "Error al disc dur")
        Catch ex1 As FileNotFoundException
        End Try

        ' True is returned after a missing file or a caught cast error as well as after a save.
        Return True

    End Function

    ''' <summary>
    ''' Rewrites only RTF_Text of the matching entry and leaves every other stored field as it was,
    ''' using the same first-element Value writes as UpdateLabel.
    ''' </summary>
    Public Function UpdateLabelRTF(fname As String) As Boolean
        Dim xmlscrDoc As XDocument
        Try
            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)

            Dim lbls = From LabelNameNode As XElement In xmlscrDoc.Elements("l").Elements("Document") _
                                     Where LabelNameNode.Element("Name").Value = fname

            If lbls Is Nothing Then
                Return False
            Else
                For Each LabelNode In lbls
                    With lbls
                        .Elements("RTF_Text").Value = RTF_Text

                    End With

                Next
            End If
            ' As in UpdateLabel, the file is saved whether or not any Name matched.
            xmlscrDoc.Save(m_SrcLabelFilePath)
            xmlscrDoc = Nothing


        Catch ex As InvalidCastException
            MsgBox("Operació cancel.lada, el nom introduit no és vàlid o s'ha escrit un nom en blanc.", MsgBoxStyle.Exclamation, "Error al disc dur")
        Catch ex1 As FileNotFoundException
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies the first entry named lblName into the properties. With no match, or a missing file,
    ''' the properties keep their previous values.
    ''' </summary>
    Public Sub ReadLabel(lblName As String)
        Dim xmlscrDoc As XDocument

        Try
            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)

            Dim LabelFile = From LabelNode As XElement In xmlscrDoc.Elements("l").Elements("Document") _
            Where LabelNode.Element("Name").Value = lblName _
            Select LabelNode

            ' Count runs the deferred query once; the reads below run it again, each taking the
            ' first match's child.
            If LabelFile.Count > 0 Then
                ' A child that the entry lacks reads as Nothing, which then goes into the
                ' property.
                LabelName = LabelFile.Elements("Name").Value
                LabelDescr = LabelFile.Elements("Descr").Value
                RTF_Text = LabelFile.Elements("RTF_Text").Value
                DotMatrix = LabelFile.Elements("DotMatrix").Value
                FTable1 = LabelFile.Elements("FTable1").Value
                FTable2 = LabelFile.Elements("FTable2").Value
                FTable3 = LabelFile.Elements("FTable3").Value
                FCode1 = LabelFile.Elements("FCode1").Value
                FCode2 = LabelFile.Elements("FCode2").Value
                FCode3 = LabelFile.Elements("FCode3").Value
                Background = LabelFile.Elements("Background").Value
                ' Writes the field directly, so loading a label does not change
                ' ReportGridHelper.PrintBackgroundCode.
                m_PrintBackground = LabelFile.Elements("PrintBackground").Value
                ImageProcess = LabelFile.Elements("ImageProcess").Value
                ' An entry without FineLineSpacing sets this to Nothing, so the next save or
                ' update writes "2".
                FFLineSpacing = LabelFile.Elements("FineLineSpacing").Value
                LabelForm = LabelFile.Elements("LabelForm").Value
            End If
            LabelFile = Nothing
        Catch ex As FileNotFoundException
        Catch exdir As DirectoryNotFoundException
            ' Tells the user that the labels folder cannot be found and shows the file path, then
            ' leaves the properties unchanged.
            MsgBox(String.Format("El directori on es desen les etiquetes no es pot trobar. Fau un backup de seguretat del fitxer de configuració de programa. El fitxer de configuració i el directori \Dades no s'han de moure de lloc, ni s'han d'esborrar mai, excepte si es vol instal.lar de nou el sistema. Si el fitxer de configuració s'ha eliminat de forma accidental, aquest s'ha de reconstruir de nou. {0}", m_SrcLabelFilePath), MsgBoxStyle.Information, "Atenció: directoris desats")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Name of every stored entry in file order. If the file is missing, the starting
    ''' array of two empty strings is returned.
    ''' </summary>
    Public Function GetLabelsList() As String()

        Dim ls() As String = {"", ""}
        Dim xmlscrDoc As XDocument
        Dim iterCount As Integer

        Try
            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)
            iterCount = 0
            Dim Labels = From LabelNameNode As XElement In xmlscrDoc.Elements("l").Elements("Document") _
                         Select LabelNameNode

            ' A Visual Basic ReDim gives the upper bound, so Count entries make Count + 1 slots.
            ReDim ls(Labels.Count)
            For Each Lbl As XElement In Labels
                Try
                    ' An entry without a Name child yields Nothing here without throwing, so its
                    ' slot holds Nothing and the count still advances.
                    ls(iterCount) = Lbl.Elements("Name").Value
                    iterCount += 1
                Catch ex As Exception
                End Try


            Next

            ' Trims to iterCount + 1 slots, so the last slot is always Nothing; with three entries
            ' the result has names at 0 to 2 and Nothing at 3, and with no entries it holds a
            ' single Nothing.
            ReDim Preserve ls(iterCount)

        Catch ex As FileNotFoundException
        End Try

        Return ls

    End Function

    ''' <summary>
    ''' Removes every entry whose Name equals labelName. True is returned whether or not one matched
    ''' and also when the file is missing.
    ''' </summary>
    Public Function DeleteLabel(labelName As String) As Boolean
        Dim xmlscrDoc As XDocument
        Try
            xmlscrDoc = XDocument.Load(m_SrcLabelFilePath)

            Dim Labels = From LabelNameNode As XElement In xmlscrDoc.Elements("l").Elements("Document") _
                         Where LabelNameNode.Element("Name").Value = labelName _
                         Select LabelNameNode

            If Labels Is Nothing Then
                Return False
            Else
                ' ToList collects the matches first, because removing nodes while the deferred
                ' query walks the same tree would change what it enumerates.
                For Each Lbl As XElement In Labels.ToList()
                    Lbl.Remove()
                Next

                ' The file is rewritten even when nothing was removed.
                xmlscrDoc.Save(m_SrcLabelFilePath)
            End If
        Catch ex As FileNotFoundException
        End Try
        Return True

    End Function

End Class
