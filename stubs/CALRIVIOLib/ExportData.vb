' Stand-in for the maker's CALRIVIOLib export library, which no registry serves. It holds only the
' members that QuariTo calls, and writes a table as a CSV file or an Excel 2003 XML spreadsheet.
Imports System.IO
Imports System.Text
Imports System.Xml

Namespace ExportData

    Public Class Export

        Public Enum ExportFormat
            CSV
            Excel
        End Enum

        Private Const SpreadsheetNamespace As String = "urn:schemas-microsoft-com:office:spreadsheet"

        ''' <summary>
        ''' QuariTo passes "Win", the kind that writes to a file, which is the only kind here.
        ''' </summary>
        Public Sub New(ByVal applicationType As String)
        End Sub

        ''' <summary>
        ''' Exports every column of the table, headed by the column names.
        ''' </summary>
        Public Sub ExportDetails(ByVal table As DataTable, ByVal format As ExportFormat, ByVal fileName As String)
            Dim columnList(table.Columns.Count - 1) As Integer
            Dim headers(table.Columns.Count - 1) As String
            For c As Integer = 0 To table.Columns.Count - 1
                columnList(c) = c
                headers(c) = table.Columns(c).ColumnName
            Next
            ExportDetails(table, columnList, headers, format, fileName)
        End Sub

        ''' <summary>
        ''' Exports the listed columns, in that order, under the given headers.
        ''' </summary>
        Public Sub ExportDetails(ByVal table As DataTable, ByVal columnList() As Integer, ByVal headers() As String, ByVal format As ExportFormat, ByVal fileName As String)
            If format = ExportFormat.CSV Then
                Using writer As New StreamWriter(fileName, False, Encoding.UTF8)
                    writer.WriteLine(String.Join(",", Array.ConvertAll(headers, AddressOf CsvField)))
                    For Each row As DataRow In table.Rows
                        writer.WriteLine(String.Join(",", Array.ConvertAll(columnList, Function(c) CsvField(row(c).ToString()))))
                    Next
                End Using
            Else
                Dim settings As New XmlWriterSettings With {.Indent = True}
                Using writer As XmlWriter = XmlWriter.Create(fileName, settings)
                    writer.WriteStartDocument()
                    writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                    writer.WriteStartElement("Workbook", SpreadsheetNamespace)
                    writer.WriteAttributeString("xmlns", "ss", Nothing, SpreadsheetNamespace)
                    writer.WriteStartElement("Worksheet", SpreadsheetNamespace)
                    writer.WriteAttributeString("Name", SpreadsheetNamespace, "Sheet1")
                    writer.WriteStartElement("Table", SpreadsheetNamespace)
                    WriteRow(writer, headers)
                    For Each row As DataRow In table.Rows
                        WriteRow(writer, Array.ConvertAll(columnList, Function(c) row(c).ToString()))
                    Next
                    writer.WriteEndDocument()
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Quotes a field that holds a comma, a quote or a line break, doubling its quotes.
        ''' </summary>
        Private Shared Function CsvField(ByVal value As String) As String
            If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                Return """" & value.Replace("""", """""") & """"
            End If
            Return value
        End Function

        Private Shared Sub WriteRow(ByVal writer As XmlWriter, ByVal cells() As String)
            writer.WriteStartElement("Row", SpreadsheetNamespace)
            For Each cell As String In cells
                writer.WriteStartElement("Cell", SpreadsheetNamespace)
                writer.WriteStartElement("Data", SpreadsheetNamespace)
                writer.WriteAttributeString("Type", SpreadsheetNamespace, "String")
                writer.WriteString(cell)
                writer.WriteEndElement()
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
        End Sub

    End Class

End Namespace
