' Stand-in for the Crystal Reports engine and viewer, which cannot be had here. A report names its
' title, record table, linked tables, fields and record selection (see rptPlaylistItems); Export
' applies them to the data set given to SetDataSource and writes the rows as a plain-text PDF.
Imports System.IO
Imports System.Text

Namespace Global.CrystalDecisions.Shared

    Public Enum ExportDestinationType
        DiskFile
    End Enum

    Public Enum ExportFormatType
        ''' <summary>
        ''' This stub has only PortableDocFormat, and Export ignores the format anyway, always
        ''' writing a PDF of plain text lines, whereas Crystal Reports lays out the designed report
        ''' in the chosen format.
        ''' </summary>
        PortableDocFormat
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class ConnectionInfo
    End Class

    Public Class TableLogOnInfo
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Class EnterpriseLogonException
        Inherits Exception
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' This viewer is a bare control in this stub: it keeps ReportSource and the formulas but draws
    ''' nothing, unlike the Crystal Reports viewer, which renders the report.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control
        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As System.Windows.Forms.BorderStyle
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ReportSource As Object
    End Class

End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class Tables
    End Class

    Public Class Table
    End Class

    Public Class ReportDocument
        Implements IDisposable

        Protected Title As String = ""
        ' Rows of this table are the report's records; its columns and those of the linked tables
        ' are named "table.column".
        Protected RecordTable As String = ""
        ' Each link: "table.column" of a record -> "table.column" of the row it looks up.
        Protected ReadOnly Links As New List(Of String())
        ' Each field: heading, "table.column".
        Protected ReadOnly Fields As New List(Of String())
        ' A DataTable filter on the "table.column" names, with {?Parameter} for parameter values.
        Protected RecordSelection As String = ""
        Protected SortOrder As String = ""

        Private dsSource As DataSet
        Private ReadOnly dictParameters As New Dictionary(Of String, Object)
        Private objExportOptions As New CrystalDecisions.Shared.ExportOptions

        Protected Shared Function Field(ByVal col As DataColumn) As String
            Return col.Table.TableName & "." & col.ColumnName
        End Function

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            dsSource = dataSet
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            dictParameters(name) = value
        End Sub

        Public ReadOnly Property ExportOptions As CrystalDecisions.Shared.ExportOptions
            Get
                Return objExportOptions
            End Get
        End Property

        ' The report's lines: the selected records, one field after another.
        Private Function ReportRows() As List(Of String())
            Dim dt As New DataTable
            Dim tables As New List(Of String) From {RecordTable}
            For Each link As String() In Links
                tables.Add(link(1).Split("."c)(0))
            Next
            For Each strTable As String In tables
                For Each col As DataColumn In dsSource.Tables(strTable).Columns
                    dt.Columns.Add(Field(col), col.DataType)
                Next
            Next
            For Each record As DataRow In dsSource.Tables(RecordTable).Rows
                Dim row As DataRow = dt.NewRow()
                CopyInto(row, record)
                For Each link As String() In Links
                    Dim target As String() = link(1).Split("."c)
                    Dim key As Object = row(link(0))
                    For Each candidate As DataRow In dsSource.Tables(target(0)).Rows
                        If Not IsDBNull(key) AndAlso candidate(target(1)).ToString() = key.ToString() Then
                            CopyInto(row, candidate)
                            Exit For
                        End If
                    Next
                Next
                dt.Rows.Add(row)
            Next
            Dim strFilter As String = RecordSelection
            For Each param As KeyValuePair(Of String, Object) In dictParameters
                strFilter = strFilter.Replace("{?" & param.Key & "}", param.Value.ToString().Replace("'", "''"))
            Next
            Dim result As New List(Of String())
            For Each row As DataRow In dt.Select(strFilter, SortOrder)
                result.Add(Fields.ConvertAll(Function(f) row(f(1)).ToString()).ToArray())
            Next
            Return result
        End Function

        Private Shared Sub CopyInto(ByVal row As DataRow, ByVal source As DataRow)
            For Each col As DataColumn In source.Table.Columns
                row(Field(col)) = source(col)
            Next
        End Sub

        Public Sub Export()
            Dim lines As New List(Of String) From {Title, ""}
            lines.Add(String.Join(" | ", Fields.ConvertAll(Function(f) f(0))))
            For Each row As String() In ReportRows()
                lines.Add(String.Join(" | ", row))
            Next
            Dim strFile As String = CType(objExportOptions.DestinationOptions, CrystalDecisions.Shared.DiskFileDestinationOptions).DiskFileName
            File.WriteAllBytes(strFile.Replace("\"c, "/"c), PdfOf(lines))
        End Sub

        ' A PDF of text lines in Helvetica, 50 lines a page.
        Private Shared Function PdfOf(ByVal lines As List(Of String)) As Byte()
            Dim objects As New List(Of String)
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(lines.Count / 50)))
            Dim kids As New StringBuilder
            For p As Integer = 0 To pageCount - 1
                kids.Append(4 + p * 2 & " 0 R ")
            Next
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objects.Add("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pageCount & " >>")
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For p As Integer = 0 To pageCount - 1
                Dim text As New StringBuilder("BT /F1 10 Tf 40 800 Td 14 TL")
                For Each line As String In lines.Skip(p * 50).Take(50)
                    text.Append(" (" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
                Next
                text.Append(" ET")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & 5 + p * 2 & " 0 R >>")
                objects.Add("<< /Length " & text.Length & " >>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream")
            Next
            Dim latin1 As Encoding = Encoding.GetEncoding("ISO-8859-1")
            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(latin1.GetByteCount(pdf.ToString()))
                pdf.Append(i + 1 & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = latin1.GetByteCount(pdf.ToString())
            pdf.Append("xref" & vbLf & "0 " & objects.Count + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each offset As Integer In offsets
                pdf.Append(offset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & objects.Count + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return latin1.GetBytes(pdf.ToString())
        End Function

        ''' <summary>
        ''' Dispose here only drops the data set reference, whereas the real ReportDocument also
        ''' releases the report engine's resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            dsSource = Nothing
        End Sub

    End Class

End Namespace
