Imports System.Drawing.Printing

''' <summary>
''' The report page: GARNOZO_New's heading (txtheading) over the rows of its report grid (grdprint),
''' in a print preview, with Print to send it to the default printer.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    ' The grid row that the next page starts with.
    Dim NextRow As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ' The preview may leave its own print controller on the document, so Print sets the printer's.
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintDocument1.PrintController = New StandardPrintController()
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        NextRow = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim grid As DataGridView = GARNOZO_New.grdprint
        Dim area As Rectangle = e.MarginBounds
        Dim y As Single = area.Top
        ' Text is drawn at points: Mono's printer graphics draw nothing in a layout rectangle, and
        ' take a unit for a point where it should be 1/100 inch.
        If Environment.OSVersion.Platform = PlatformID.Unix AndAlso e.Graphics.DpiX > 96 Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Using headingFont As New Font("Arial", 16, FontStyle.Bold), boldFont As New Font("Arial", 8, FontStyle.Bold), textFont As New Font("Arial", 8)
            Dim heading As String = GARNOZO_New.txtheading.Text
            e.Graphics.DrawString(heading, headingFont, Brushes.Black, area.Left + (area.Width - e.Graphics.MeasureString(heading, headingFont).Width) / 2, y)
            y += headingFont.GetHeight(e.Graphics) * 2
            Dim columnWidth As Single = area.Width / Math.Max(grid.ColumnCount, 1)
            For column As Integer = 0 To grid.ColumnCount - 1
                e.Graphics.DrawString(grid.Columns(column).HeaderText, boldFont, Brushes.Black, area.Left + column * columnWidth, y)
            Next
            y += boldFont.GetHeight(e.Graphics) * 1.5F
            Do While NextRow < grid.RowCount AndAlso y + textFont.GetHeight(e.Graphics) <= area.Bottom
                For column As Integer = 0 To grid.ColumnCount - 1
                    e.Graphics.DrawString(Convert.ToString(grid.Rows(NextRow).Cells(column).Value), textFont, Brushes.Black, area.Left + column * columnWidth, y)
                Next
                y += textFont.GetHeight(e.Graphics) * 1.2F
                NextRow += 1
            Loop
        End Using
        e.HasMorePages = NextRow < grid.RowCount
    End Sub

    Private Sub InitializeComponent()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 40)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(700, 620)
        Me.PrintPreviewControl1.Zoom = 0.75
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(8, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 26)
        Me.btnPrint.Text = "Print"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Report"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(700, 660)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.btnPrint)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Report"
        Me.ResumeLayout(False)
    End Sub
End Class
