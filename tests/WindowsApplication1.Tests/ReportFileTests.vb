Imports System.IO
Imports ClosedXML.Excel

Public Class ReportFileTests
    ' A report of two stones, made as a user makes one.
    Private Shared Function ReportOfTwoStones() As GARNOZO_New
        Dim window As GARNOZO_New = Connected(MainWindow().btnReports)
        ' New starts an empty report, so the two stones get IDs 1 and 2.
        window.NewToolStripButton1.PerformClick()
        ReportTests.Estimate(window, "Diamond", 6, {"", "6.50", "3.90"})
        window.btnAdd.PerformClick()
        ReportTests.Estimate(window, "Ruby", 4, {"8", "6", "4.5"})
        window.btnAdd.PerformClick()
        Return window
    End Function

    ''' <summary>
    ''' Joins the first ten cells of a row with single spaces, so each empty cell shows as an extra
    ''' space, the same layout ReportTests.Stones gives for the grid.
    ''' </summary>
    Private Shared Function Cells(sheet As IXLWorksheet, row As Integer) As String
        Return String.Join(" ", Enumerable.Range(1, 10).Select(Function(column) sheet.Cell(row, column).GetString()))
    End Function

    <Fact>
    Public Sub SaveWritesTheReportToAWorkbookThatOpenReadsBack()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = ReportOfTwoStones()
                     Dim saved As String = Path.Combine(Folder, "lot-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     ' The path is queued before Save is clicked, and the save writes to it, as
                     ' the workbook read back below shows.
                     dialogs.Files.Enqueue(saved)
                     window.SaveToolStripButton1.PerformClick()
                     Using book As New XLWorkbook(saved)
                         Dim sheet As IXLWorksheet = book.Worksheet(1)
                         Assert.Equal("customerusb", sheet.Name)
                         Assert.Equal("StoneID StoneName Shape Length Width Diameter MaxDia MinDia Depth Weight", Cells(sheet, 1))
                         ' The sizes come back as numbers, so the typed 6.50 and 3.90 read as 6.5
                         ' and 3.9. Empty fields still leave runs of spaces.
                         Assert.Equal("1 Diamond Round   6.5   3.9 1", Cells(sheet, 2))
                         Assert.Equal("2 Ruby Oval    8 6 4.5 1.83", Cells(sheet, 3))
                     End Using
                     ' A name ending in .xls is saved in that older format, which Open reads too.
                     Dim older As String = Path.ChangeExtension(saved, ".xls")
                     dialogs.Files.Enqueue(older)
                     window.SaveToolStripButton1.PerformClick()
                     ' The file's first four bytes are compared with a fixed sequence. The check
                     ' is on what was written, not on the file name.
                     Assert.Equal(New Byte() {&HD0, &HCF, &H11, &HE0}, File.ReadAllBytes(older).Take(4))
                     ' New empties the report first, so the two stones seen after Open come from
                     ' the file.
                     window.NewToolStripButton1.PerformClick()
                     dialogs.Files.Enqueue(older)
                     window.OpenToolStripButton1.PerformClick()
                     Assert.Equal({"1 Diamond Round   6.5   3.9 1", "2 Ruby Oval    8 6 4.5 1.83"}, ReportTests.Stones(window))

                     ' Open reads it back, then Add and Remove go to the opened workbook.
                     window.NewToolStripButton1.PerformClick()
                     ' A cancelled Open leaves the report as it was, with nothing to remove.
                     dialogs.Files.Enqueue(Nothing)
                     window.OpenToolStripButton1.PerformClick()
                     Assert.False(window.ToolStripButton2.Enabled)
                     dialogs.Files.Enqueue(saved)
                     window.OpenToolStripButton1.PerformClick()
                     ' The heading takes the opened file's name without its extension.
                     Assert.Equal(Path.GetFileNameWithoutExtension(saved), window.txtheading.Text)
                     Assert.Equal({"1 Diamond Round   6.5   3.9 1", "2 Ruby Oval    8 6 4.5 1.83"}, ReportTests.Stones(window))
                     ' The grid's first column header is StoneID, the first header in the sheet.
                     Assert.Equal("StoneID", window.grdprint.Columns(0).HeaderText)
                     ReportTests.Estimate(window, "Emerald", 7, {"7", "5", "3"})
                     ' ToolStripButton1 adds the Emerald estimate after the two stones.
                     ' ToolStripButton2 then removes the stone chosen in cboBn2, here stone 1.
                     window.ToolStripButton1.PerformClick()
                     window.cboBn2.Text = "1"
                     window.ToolStripButton2.PerformClick()
                     ' Reading the file again shows the changes were written: Ruby is renumbered
                     ' to 1, Emerald is 2, and row 4 is empty.
                     Using book As New XLWorkbook(saved)
                         Dim sheet As IXLWorksheet = book.Worksheet("customerusb")
                         Assert.Equal("1 Ruby Oval    8 6 4.5 1.83", Cells(sheet, 2))
                         Assert.Equal("2 Emerald Emerald 7 5    3 0.75", Cells(sheet, 3))
                         Assert.Equal("", Cells(sheet, 4).Trim())
                     End Using
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub OpenReadsAStoneWithNoName()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = Connected(MainWindow().btnReports)
                     Dim file As String = Path.Combine(Folder, "unnamed-" & Guid.NewGuid().ToString("N") & ".xlsx")
                     Using book As New XLWorkbook()
                         Dim sheet As IXLWorksheet = book.AddWorksheet("customerusb")
                         ' The workbook is built directly with ClosedXML. Stone 1 has no name, and
                         ' the unused size cells are left as Nothing.
                         sheet.Cell(1, 1).InsertData({"StoneID StoneName Shape Length Width Diameter MaxDia MinDia Depth Weight".Split(" "c)})
                         sheet.Cell(2, 1).InsertData({New Object() {1, Nothing, "Emerald", 7, 5, Nothing, Nothing, Nothing, 3, 0.75}})
                         sheet.Cell(3, 1).InsertData({New Object() {2, "Ruby", "Oval", Nothing, Nothing, Nothing, 8, 6, 4.5, 1.83}})
                         book.SaveAs(file)
                     End Using
                     dialogs.Files.Enqueue(file)
                     window.OpenToolStripButton1.PerformClick()
                     ' The missing name becomes an empty field, which gives two spaces after the
                     ' ID.
                     Assert.Equal({"1  Emerald 7 5    3 0.75", "2 Ruby Oval    8 6 4.5 1.83"}, ReportTests.Stones(window))
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ExcelShowsTheReportUnderItsHeading()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = ReportOfTwoStones()
                     ' With an empty heading, the export is refused with a message.
                     window.txtheading.Text = ""
                     window.ExcelToolStripButton1.PerformClick()
                     Assert.Equal({"Please insert page heading"}, dialogs.Messages)
                     window.txtheading.Text = "Lot 7"
                     window.ExcelToolStripButton1.PerformClick()
                     ' Before ExcelInstalled is called, the export ends with this message.
                     ' Afterwards, Launched returns the file that was shown.
                     Assert.Equal("Can not display data in Excel!! Please install Microsoft Office Excel.", dialogs.Messages.Last())
                     ExcelInstalled()
                     Dim shown As String = Launched(Sub() window.ExcelToolStripButton1.PerformClick())
                     Using book As New XLWorkbook(shown)
                         Dim sheet As IXLWorksheet = book.Worksheet(1)
                         ' A1 holds the merged heading, row 3 the grid's column headers, and rows
                         ' 4 and 5 the stones.
                         Assert.Equal("Lot 7", sheet.Cell("A1").GetString())
                         Assert.True(sheet.Cell("A1").IsMerged())
                         Assert.Equal(String.Join(" ", window.grdprint.Columns.Cast(Of DataGridViewColumn).Select(Function(column) column.HeaderText)), Cells(sheet, 3))
                         Assert.Equal("1 Diamond Round   6.5   3.9 1", Cells(sheet, 4))
                         Assert.Equal("2 Ruby Oval    8 6 4.5 1.83", Cells(sheet, 5))
                     End Using
                 End Using
             End Sub)
    End Sub
End Class
