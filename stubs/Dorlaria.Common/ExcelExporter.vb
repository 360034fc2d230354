' Stand-in for Dorlaria.Common.Util.ExcelExporter, the maker's library, which is not to be had.
' It writes a DataTable, or the DataTable bound to a grid, to a file: CSV for .csv, an Excel
' workbook through NPOI for .xls and .xlsx. The "to Excel" calls write the same to a temporary
' workbook and open it with the program the system gives for it.
Imports NPOI.SS.UserModel

Namespace Dorlaria.Common.Util

    Public Class ExcelExporter

        Public Sub ExportToFileOnly(ByVal table As DataTable, ByVal fileName As String)
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".xls" : WriteWorkbook(table, New NPOI.HSSF.UserModel.HSSFWorkbook(), fileName)
                Case ".xlsx" : WriteWorkbook(table, New NPOI.XSSF.UserModel.XSSFWorkbook(), fileName)
                Case Else : WriteCsv(table, fileName)
            End Select
        End Sub

        Public Sub ExportGridToFile(ByVal grid As Object, ByVal fileName As String)
            ExportToFileOnly(grid.DataSource, fileName)
        End Sub

        Public Sub ExportToExcel(ByVal table As DataTable)
            Dim fileName As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xlsx")
            ExportToFileOnly(table, fileName)
            Process.Start(fileName)
        End Sub

        Public Sub ExportGridToExcel(ByVal grid As Object)
            ExportToExcel(grid.DataSource)
        End Sub

        Private Sub WriteWorkbook(ByVal table As DataTable, ByVal book As IWorkbook, ByVal fileName As String)
            Dim sheet As ISheet = book.CreateSheet("Sheet1")
            Dim row As IRow = sheet.CreateRow(0)
            For c As Integer = 0 To table.Columns.Count - 1
                row.CreateCell(c).SetCellValue(table.Columns(c).ColumnName)
            Next
            For r As Integer = 0 To table.Rows.Count - 1
                row = sheet.CreateRow(r + 1)
                For c As Integer = 0 To table.Columns.Count - 1
                    row.CreateCell(c).SetCellValue(Convert.ToString(table.Rows(r)(c)))
                Next
            Next
            Using stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
        End Sub

        Private Sub WriteCsv(ByVal table As DataTable, ByVal fileName As String)
            Using writer As New StreamWriter(fileName)
                writer.WriteLine(String.Join(",", table.Columns.Cast(Of DataColumn)().Select(Function(c) Quote(c.ColumnName))))
                For Each r As DataRow In table.Rows
                    writer.WriteLine(String.Join(",", r.ItemArray.Select(Function(v) Quote(Convert.ToString(v)))))
                Next
            End Using
        End Sub

        Private Function Quote(ByVal text As String) As String
            Return """" & text.Replace("""", """""") & """"
        End Function

    End Class

End Namespace
