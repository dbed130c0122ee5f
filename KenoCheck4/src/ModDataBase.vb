Imports System.IO
Imports System.Xml
Imports System.Runtime.Serialization.Formatters.Binary

Module ModDataBase

    Public UpdateReadyToInstall As Boolean
    Public DataBaseSource As Integer

    ''' <summary>
    ''' Brings a value below 256 by repeatedly subtracting 255, which is not a true modulo. For
    ''' example, 600 gives 345, then 90, so 90 is returned. Values under 256 come back unchanged,
    ''' and 0 is returned if 32000 steps are not enough.
    ''' </summary>
    Private Function GetModulo(Zahl As Integer) As Integer
        Dim worker As Double
        Dim i As Integer

        If Zahl < 256 Then
            Return Zahl
        End If
        worker = Zahl

        For i = 1 To 32000
            worker = worker - 255
            If worker < 256 Then
                Return worker
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Writes TippsArr as nested XML: one TippDB element, a SheetN element per sheet, FieldN
    ''' elements for 7 fields, and N0 to N70 per field holding each entry as text. Returns True on
    ''' completion, and errors from the writer are not caught.
    ''' </summary>
    Public Function Write_DBXML(Filename As String) As Boolean
        Dim writer As New XmlTextWriter(Filename, System.Text.Encoding.UTF8)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        ' <TippDB>
        writer.WriteStartElement("TippDB")
        ' The last index along dimension 2 is not written. Read_Tipp_DB_XML sizes the array one
        ' larger than the sheet count, so upper bound minus 1 covers exactly the loaded sheets.
        ' For example, 3 sheets give bound 3 and indices 0 to 2.
        For i = 0 To TippsArr.GetUpperBound(2) - 1
            writer.WriteStartElement("Sheet" & i + 1)

            '<Field1>, <Field2>... <Field7>

            For j = 0 To 6
                writer.WriteStartElement("Field" & j + 1)

                For k = 0 To 70
                    writer.WriteStartElement("N" & k)
                    ' Empty entries are saved as "0", and they are also changed to "0" in TippsArr
                    ' itself.
                    If TippsArr(k, j, i) = "" Then
                        TippsArr(k, j, i) = "0"
                    End If
                    writer.WriteString(TippsArr(k, j, i))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
        Next

        ' </TippDB>
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()
        Write_DBXML = True

    End Function

    ''' <summary>
    ''' Binary-serializes arr to Filename, replacing any existing file. Any exception is swallowed
    ''' and shows only as a False result, and the stream is closed either way.
    ''' </summary>
    Public Function Write_DB(Filename As String, arr As Object) As Boolean
        Dim fs As FileStream = Nothing
        Write_DB = False
        Try
            fs = New FileStream(Filename, FileMode.Create, FileAccess.Write)
            Dim bin As New BinaryFormatter
            bin.Serialize(fs, arr)
            Write_DB = True
        Catch x As Exception
        Finally
            If Not IsNothing(fs) Then
                fs.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds TippsArr from the XML written by Write_DBXML. The element names carry the indices:
    ''' the most recent SheetN, FieldN and Nk decide where the next text node lands, at (k, field -
    ''' 1, sheet - 1).
    ''' </summary>
    Public Function Read_Tipp_DB_XML(Filename As String) As Boolean
        Dim xmlread As New XmlTextReader(Filename)

        Dim Shet_lenCNT As Integer
        Dim Sheetnumber As Integer
        Dim Fieldnumber As Integer
        Dim numbernumber As Integer

        ' Disables resolution of external resources referenced by the document.
        xmlread.XmlResolver = Nothing

        ' Starts with room for one sheet plus the spare slot. Each Sheet element then grows the
        ' third dimension by one while keeping the entries already loaded.
        ReDim TippsArr(71, 6, 1)
        Try
            Do While (xmlread.Read())
                Select Case xmlread.NodeType
                    Case XmlNodeType.Element
                        If xmlread.Name Like "Sheet*" Then
                            ' "Sheet12" yields 12 from the characters after the five-letter
                            ' prefix.
                            Sheetnumber = Val(Mid(xmlread.Name, 6, Len(xmlread.Name) - 5))
                            Shet_lenCNT = Shet_lenCNT + 1
                            ReDim Preserve TippsArr(71, 6, Shet_lenCNT)
                        End If

                        If xmlread.Name Like "Field*" Then
                            Fieldnumber = Val(Mid(xmlread.Name, 6, Len(xmlread.Name) - 5))
                        End If

                        If xmlread.Name Like "N*" Then
                            numbernumber = Val(Mid(xmlread.Name, 2, Len(xmlread.Name) - 1))
                        End If

                    ' Text goes to the cell picked by the last indices seen. Sheet and Field
                    ' numbers are 1-based in the file, while N numbers are 0-based.
                    Case XmlNodeType.Text
                        TippsArr(numbernumber, Fieldnumber - 1, Sheetnumber - 1) = xmlread.Value

                    Case XmlNodeType.EndElement
                End Select
            Loop
        Finally
            ' The reader is closed even if parsing throws. The exception still propagates, so a
            ' True result means the whole file was read.
            xmlread.Close()
        End Try
        Read_Tipp_DB_XML = True
    End Function

    ''' <summary>
    ''' Loads a binary-serialized object from Filename into arr. Returns False and leaves arr
    ''' untouched when the file is absent or deserialization fails.
    ''' </summary>
    Public Function Read_Tipp_DB(Filename As String, ByRef arr As Object) As Boolean

        Dim fs As FileStream
        Read_Tipp_DB = False

        If File.Exists(Filename) Then
            fs = Nothing
            Try
                fs = New FileStream(Filename, FileMode.Open, FileAccess.Read)
                Dim bin As New BinaryFormatter
                arr = bin.Deserialize(fs)
                Read_Tipp_DB = True
            Catch x As Exception

            Finally
                If Not IsNothing(fs) Then
                    fs.Close()
                End If
            End Try
        End If
        Return Read_Tipp_DB
    End Function

End Module
