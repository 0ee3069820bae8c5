' Stand-in for Infragistics.Win.UltraWinGrid.ExcelExport and Infragistics.Documents.Excel (Infragistics
' Excel export): writes the grid's shown columns, its rows and summaries to a real .xls or .xlsx through NPOI.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Infragistics.Documents.Excel
    Public Enum WorkbookFormat
        Excel97To2003 = 0
        Excel2007 = 1
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    ''' <summary>Raised for each data cell before it is written (the program reads nothing from it).</summary>
    Public Class CellExportingEventArgs
        Inherits EventArgs
    End Class

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Event CellExporting(ByVal sender As Object, ByVal e As CellExportingEventArgs)

        ''' <summary>One sheet: the column captions, then the rows as shown (group rows as a line with their text).</summary>
        Public Sub Export(ByVal oGrid As UltraGrid, ByVal sFileName As String, ByVal eFormat As Infragistics.Documents.Excel.WorkbookFormat)
            Dim oBook As IWorkbook
            If eFormat = Infragistics.Documents.Excel.WorkbookFormat.Excel2007 Then
                oBook = New XSSFWorkbook()
            Else
                oBook = New HSSFWorkbook()
            End If
            Dim oSheet As ISheet = oBook.CreateSheet("Tabelle1")
            ' Only this bold header style and the number formats reach the workbook; the grid's
            ' colours, fonts and other appearances, which the Infragistics exporter carries over,
            ' are left out in this stub.
            Dim oBold As ICellStyle = oBook.CreateCellStyle()
            Dim oFont As IFont = oBook.CreateFont()
            oFont.IsBold = True
            oBold.SetFont(oFont)
            oBold.WrapText = True
            Dim aCols As List(Of UltraGridColumn) = oGrid.GetVisibleColumns()
            Dim dicStyles As New Dictionary(Of String, ICellStyle)

            Dim oHead As IRow = oSheet.CreateRow(0)
            For i As Integer = 0 To aCols.Count - 1
                Dim oCell As ICell = oHead.CreateCell(i)
                oCell.SetCellValue(aCols(i).Header.Caption.Replace(vbCr, ""))
                oCell.CellStyle = oBold
                oSheet.SetColumnWidth(i, Math.Min(255, Math.Max(8, aCols(i).Width \ 7)) * 256)
            Next
            Dim lLine As Integer = 1
            WriteRows(oBook, oSheet, oGrid.Rows, aCols, oBold, dicStyles, lLine)
            ' The summaries (footer) follow as one line, each under its position column.
            Dim oBand As UltraGridBand = oGrid.DisplayLayout.Bands(0)
            For Each oSum As SummarySettings In oBand.Summaries
                Dim oSource As UltraGridColumn = oBand.Columns.Find(oSum.SourceColumnKey)
                Dim lIdx As Integer = aCols.FindIndex(Function(c) String.Equals(c.Key, oSum.SummaryPositionColumnKey, StringComparison.OrdinalIgnoreCase))
                If oSource Is Nothing OrElse lIdx < 0 Then Continue For
                Dim oFoot As IRow = If(oSheet.GetRow(lLine), oSheet.CreateRow(lLine))
                Dim oCell As ICell = oFoot.CreateCell(lIdx)
                oCell.SetCellValue(oSum.Calculate(oGrid.Rows.Cast(Of UltraGridRow).Where(Function(r) Not r.IsGroupByRow).Select(Function(r) r.GetCellValue(oSource))))
                If aCols(lIdx).Format <> "" Then oCell.CellStyle = GetNumberStyle(oBook, aCols(lIdx).Format, dicStyles)
            Next

            Using oStream As New FileStream(sFileName, FileMode.Create, FileAccess.Write)
                oBook.Write(oStream)
            End Using
            oBook.Close()
        End Sub

        Private Sub WriteRows(ByVal oBook As IWorkbook, ByVal oSheet As ISheet, ByVal oRows As RowsCollection, ByVal aCols As List(Of UltraGridColumn),
                              ByVal oBold As ICellStyle, ByVal dicStyles As Dictionary(Of String, ICellStyle), ByRef lLine As Integer)
            For Each oRow As UltraGridRow In oRows
                Dim oLine As IRow = oSheet.CreateRow(lLine)
                lLine += 1
                If oRow.IsGroupByRow Then
                    Dim oCell As ICell = oLine.CreateCell(0)
                    oCell.SetCellValue(oRow.Description)
                    oCell.CellStyle = oBold
                    WriteRows(oBook, oSheet, CType(oRow, UltraGridGroupByRow).Rows, aCols, oBold, dicStyles, lLine)
                    Continue For
                End If
                For i As Integer = 0 To aCols.Count - 1
                    Dim oValue As Object = oRow.GetCellValue(aCols(i))
                    ' The args carry no cell data and nothing is read back from them, so a handler
                    ' can neither change nor cancel a cell here, unlike Infragistics, whose
                    ' CellExportingEventArgs expose the row, column, value and a Cancel flag.
                    RaiseEvent CellExporting(Me, New CellExportingEventArgs)
                    If oValue Is Nothing OrElse IsDBNull(oValue) Then Continue For
                    Dim oCell As ICell = oLine.CreateCell(i)
                    If TypeOf oValue Is String OrElse TypeOf oValue Is Boolean OrElse TypeOf oValue Is Date OrElse Not IsNumeric(oValue) Then
                        ' Such values are written as the grid shows them (value-list text, format).
                        oCell.SetCellValue(oRow.oGrid.GetCellText(oRow, aCols(i)))
                    Else
                        oCell.SetCellValue(CDbl(oValue))
                        If aCols(i).Format <> "" Then oCell.CellStyle = GetNumberStyle(oBook, aCols(i).Format, dicStyles)
                    End If
                Next
            Next
        End Sub

        ''' <summary>The column's .NET number format as an Excel format ("0.000E00" becomes "0.000E+00").</summary>
        Private Shared Function GetNumberStyle(ByVal oBook As IWorkbook, ByVal sFormat As String, ByVal dicStyles As Dictionary(Of String, ICellStyle)) As ICellStyle
            Dim sExcel As String = Regex.Replace(sFormat, "E[-+]?(?=[0#])", "E+")
            Dim oStyle As ICellStyle = Nothing
            If Not dicStyles.TryGetValue(sExcel, oStyle) Then
                oStyle = oBook.CreateCellStyle()
                oStyle.DataFormat = oBook.CreateDataFormat().GetFormat(sExcel)
                dicStyles.Add(sExcel, oStyle)
            End If
            Return oStyle
        End Function
    End Class

End Namespace
