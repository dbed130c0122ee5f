''' <summary>
''' Writes a DataTable as comma-separated values, one line per row. A field holding a comma, a
''' quote or a line break is put in quotes, and its quotes are doubled.
''' </summary>
Public Class clsTableToCSV

    Public Shared Sub WriteDataTable(table As DataTable, writer As IO.TextWriter, header As Boolean)
        Dim Felder As New List(Of String)

        If header Then
            For Each Spalte As DataColumn In table.Columns
                Felder.Add(Feld(Spalte.ColumnName))
            Next
            writer.WriteLine(String.Join(",", Felder))
        End If
        For Each Reihe As DataRow In table.Rows
            Felder.Clear()
            For Each Wert As Object In Reihe.ItemArray
                Felder.Add(Feld(Wert.ToString()))
            Next
            writer.WriteLine(String.Join(",", Felder))
        Next
    End Sub

    Private Shared Function Feld(sWert As String) As String
        If sWert.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & sWert.Replace("""", """""") & """"
        End If
        Return sWert
    End Function
End Class
