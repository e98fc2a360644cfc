' Part of the Excel stand-in: the older .xls (BIFF8) workbook format, which ClosedXML neither reads
' nor writes, converted to and from a ClosedXML workbook through NPOI's HSSF, cell values only.
' Workbook.SaveAs writes it for xlExcel8; the OLE DB stand-in reads and writes .xls workbooks with it.
Imports System.IO
Imports ClosedXML.Excel
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Public Module BiffWorkbooks
    ' An .xls workbook is an OLE2 compound file, which starts with these four bytes.
    Public Function IsBiff(file As String) As Boolean
        Dim start(3) As Byte
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            stream.Read(start, 0, 4)
        End Using
        Return start.SequenceEqual(New Byte() {&HD0, &HCF, &H11, &HE0})
    End Function

    Public Function Read(file As String) As XLWorkbook
        Dim book As New XLWorkbook()
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim biff As New HSSFWorkbook(stream)
            For index As Integer = 0 To biff.NumberOfSheets - 1
                Dim sheet As ISheet = biff.GetSheetAt(index)
                Dim target As IXLWorksheet = book.AddWorksheet(sheet.SheetName)
                For row As Integer = sheet.FirstRowNum To sheet.LastRowNum
                    If sheet.GetRow(row) Is Nothing Then Continue For
                    For Each cell As ICell In sheet.GetRow(row).Cells
                        target.Cell(row + 1, cell.ColumnIndex + 1).Value = If(cell.CellType = CellType.Numeric, CObj(cell.NumericCellValue), cell.ToString())
                    Next
                Next
            Next
        End Using
        Return book
    End Function

    Public Sub Write(book As XLWorkbook, file As String)
        Dim biff As New HSSFWorkbook()
        For Each sheet As IXLWorksheet In book.Worksheets
            Dim target As ISheet = biff.CreateSheet(sheet.Name)
            For Each cell As IXLCell In sheet.CellsUsed()
                Dim row As IRow = If(target.GetRow(cell.Address.RowNumber - 1), target.CreateRow(cell.Address.RowNumber - 1))
                If cell.DataType = XLDataType.Number Then
                    row.CreateCell(cell.Address.ColumnNumber - 1).SetCellValue(cell.GetDouble())
                Else
                    row.CreateCell(cell.Address.ColumnNumber - 1).SetCellValue(cell.GetString())
                End If
            Next
        Next
        Using stream As New FileStream(file, FileMode.Create)
            biff.Write(stream)
        End Using
    End Sub
End Module
