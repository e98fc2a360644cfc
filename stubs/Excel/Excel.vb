' Stand-in for Microsoft.Office.Interop.Excel: Excel and COM can't be had here. It holds only the
' members the program calls, keeps the cells in a ClosedXML workbook and writes a real .xlsx file,
' or an .xls file for xlExcel8 (Biff.vb).
' Showing the application (Visible = True) saves the workbook to a temporary file and opens that
' with the desktop's handler (xdg-open), as Excel would show it.
Imports System.IO
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlOpenXMLWorkbook = 51
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlShared = 2
        xlExclusive = 3
    End Enum

    Public Class Application
        Private ReadOnly MyWorkbooks As New Workbooks()

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return MyWorkbooks
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return MyWorkbooks.Active.Sheet.Cells
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return MyWorkbooks.Active.Sheet.Range(Cell1, Cell2)
            End Get
        End Property

        Public WriteOnly Property Visible As Boolean
            Set(value As Boolean)
                If value AndAlso MyWorkbooks.Active IsNot Nothing Then
                    Dim shown As String = Path.Combine(Path.GetTempPath(), "Book" & Now.ToString("yyyyMMddHHmmssfff") & ".xlsx")
                    MyWorkbooks.Active.SaveAs(shown)
                    Process.Start(New ProcessStartInfo("xdg-open", """" & shown & """") With {.UseShellExecute = False})
                End If
            End Set
        End Property

        ''' <summary>
        ''' Does nothing in this stub; Excel's Quit closes the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend Active As Workbook

        ''' <summary>
        ''' Template is ignored, and a blank one-sheet workbook replaces the active one. Excel would
        ''' base the new workbook on the template.
        ''' </summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Active = New Workbook()
            Return Active
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As New XLWorkbook()
        Friend ReadOnly Sheet As Worksheet

        Public Sub New()
            Sheet = New Worksheet(Book.AddWorksheet("Sheet1"))
        End Sub

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(Book)
            End Get
        End Property

        ''' <summary>
        ''' Only Filename and FileFormat are used: xlExcel8 gives .xls and any other format gives
        ''' .xlsx. Excel would also apply the password, access mode and the other arguments, which
        ''' this stub ignores.
        ''' </summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ConflictResolution As Object = Nothing,
                          Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            If XlFileFormat.xlExcel8.Equals(FileFormat) Then
                BiffWorkbooks.Write(Book, CStr(Filename))
                Return
            End If
            ' Written through a stream, so the name is kept as the user gave it.
            Using file As New FileStream(CStr(Filename), FileMode.Create)
                Book.SaveAs(file)
            End Using
        End Sub

        ''' <summary>
        ''' Empty in this stub, so nothing is saved or closed. Excel's Close closes the workbook and
        ''' saves it when SaveChanges is True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly Book As XLWorkbook

        Friend Sub New(book As XLWorkbook)
            Me.Book = book
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return New Worksheet(If(TypeOf Index Is String, Book.Worksheet(CStr(Index)), Book.Worksheet(CInt(Index))))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly Sheet As IXLWorksheet

        Friend Sub New(sheet As IXLWorksheet)
            Me.Sheet = sheet
        End Sub

        Public WriteOnly Property Name As String
            Set(value As String)
                Sheet.Name = value
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet.Range(1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber))
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim first As String = Address(Cell1)
                Return New Range(Sheet.Range(If(Cell2 Is Nothing, first, first & ":" & Address(Cell2))))
            End Get
        End Property

        Private Shared Function Address(cell As Object) As String
            If TypeOf cell Is Range Then Return DirectCast(cell, Range).Cells.RangeAddress.FirstAddress.ToStringRelative()
            Return CStr(cell)
        End Function
    End Class

    Public Class Range
        Friend ReadOnly Cells As IXLRange

        Friend Sub New(cells As IXLRange)
            Me.Cells = cells
        End Sub

        ' Cells(row, column) is one cell of the range; assigning to it sets that cell's value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return New Range(Cells.Cell(CInt(RowIndex), CInt(ColumnIndex)).AsRange())
            End Get
            Set(value As Object)
                Dim target As New Range(Cells.Cell(CInt(RowIndex), CInt(ColumnIndex)).AsRange())
                target.Value = value
            End Set
        End Property

        ' As in Excel, text that reads as a number is kept as that number.
        Public WriteOnly Property Value As Object
            Set(value As Object)
                Dim number As Double
                If TypeOf value Is String AndAlso Double.TryParse(CStr(value), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then value = number
                Cells.Value = If(value Is DBNull.Value, Nothing, value)
            End Set
        End Property

        ' 3 centres the text; any other value leaves the general alignment.
        Public WriteOnly Property HorizontalAlignment As Object
            Set(value As Object)
                Cells.Style.Alignment.Horizontal = If(CInt(value) = 3, XLAlignmentHorizontalValues.Center, XLAlignmentHorizontalValues.General)
            End Set
        End Property

        Public WriteOnly Property MergeCells As Object
            Set(value As Object)
                If CBool(value) Then Cells.Merge() Else Cells.Unmerge()
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Cells.Style.Font)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Cells)
            End Get
        End Property

        ''' <summary>
        ''' Changes no selection in this stub; Excel's Select makes the range the selection.
        ''' </summary>
        Public Function [Select]() As Object
            Return True
        End Function

        ''' <summary>
        ''' Fits every used column of the worksheet, not only the range's own columns as Excel's
        ''' AutoFit does.
        ''' </summary>
        Public Function AutoFit() As Object
            Cells.Worksheet.ColumnsUsed().AdjustToContents()
            Return True
        End Function
    End Class

    Public Class Font
        Private ReadOnly Style As IXLFont

        Friend Sub New(style As IXLFont)
            Me.Style = style
        End Sub

        Public WriteOnly Property Size As Object
            Set(value As Object)
                Style.FontSize = CDbl(value)
            End Set
        End Property

        Public WriteOnly Property Bold As Object
            Set(value As Object)
                Style.Bold = CBool(value)
            End Set
        End Property
    End Class

    Public Class Borders
        Private ReadOnly Cells As IXLRange

        Friend Sub New(cells As IXLRange)
            Me.Cells = cells
        End Sub

        ' 1 is a continuous line round every cell of the range.
        Public WriteOnly Property LineStyle As Object
            Set(value As Object)
                Dim line As XLBorderStyleValues = If(CInt(value) = 1, XLBorderStyleValues.Thin, XLBorderStyleValues.None)
                Cells.Style.Border.OutsideBorder = line
                Cells.Style.Border.InsideBorder = line
            End Set
        End Property
    End Class

End Namespace
