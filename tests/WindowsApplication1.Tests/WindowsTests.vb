Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Each test drives the main window on the shared UI thread by clicking its buttons as a user
''' would.
''' </summary>
Public Class WindowsTests
    <Fact>
    Public Sub ContactUsThenVisitWebsiteOpensTheHomePage()
        OnUi(Sub()
                 Dim window As GARNOZO_New = MainWindow()
                 window.btnContactUs.PerformClick()
                 Dim contact As frmContact = Global.WindowsApplication1.My.MyProject.Forms.frmContact
                 Assert.True(contact.Visible)
                 Assert.Equal("Ralrolin Instruments Pte. Ltd.", contact.lblCompany.Text)
                 ' Launched returns only the text appended to the launcher log during the click,
                 ' waiting up to five seconds, so this checks the single address the button asked
                 ' to open.
                 Assert.Equal("http://www.gem-instruments.example", Launched(Sub() contact.btnVisitWebsite.PerformClick()))
                 ' Switching to the Weight Estimator must dispose the contact form, not merely
                 ' hide it.
                 window.btnWeightEstimator.PerformClick()
                 Assert.True(contact.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub TutorialOpensTheUsersGuideBesideTheProgram()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = MainWindow()
                     Dim guide As String = Application.StartupPath & "\User's Guide.pdf"
                     ' The guide is copied in only when missing and deleted afterwards only in
                     ' that case, so an existing guide beside the program is left alone.
                     Dim placed As Boolean = Not File.Exists(guide)
                     If placed Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "User's Guide.pdf"), guide)
                     Try
                         Assert.Equal(guide, Launched(Sub() window.btnTutorial.PerformClick()))
                     Finally
                         If placed Then File.Delete(guide)
                     End Try
                     ' With the copied guide deleted, a second click must report the missing file
                     ' through exactly one message box.
                     window.btnTutorial.PerformClick()
                     Assert.Equal({"File Does Not Exist"}, dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensFromButton2AndClosesWithTheModeButtons()
        OnUi(Sub()
                 Dim window As GARNOZO_New = MainWindow()
                 ' Button2 stays hidden and disabled in this window, so its handler is run as a click would.
                 GetType(GARNOZO_New).GetMethod("Button2_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(window, {window.Button2, EventArgs.Empty})
                 Dim help As frmHelp = Global.WindowsApplication1.My.MyProject.Forms.frmHelp
                 Assert.True(help.Visible, "shown")
                 window.btnGemstoneEstimator.PerformClick()
                 ' Gives queued events and timers 100 ms to run before checking that help was
                 ' disposed.
                 Pump(100)
                 Assert.True(help.IsDisposed, "closed")
             End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewsTheReportPageAndPrintsIt()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     ' Connected clicks Connect only if it is enabled, then Reports, leaving the
                     ' window connected in report mode.
                     Dim window As GARNOZO_New = Connected(MainWindow().btnReports)
                     window.NewToolStripButton1.PerformClick()
                     ReportTests.Estimate(window, "Diamond", 6, {"", "6.50", "3.90"})
                     window.btnAdd.PerformClick()
                     ' An empty heading must stop printing with this one message.
                     window.txtheading.Text = ""
                     window.PrintToolStripButton1.PerformClick()
                     Assert.Equal({"Please insert page heading"}, dialogs.Messages)
                     window.txtheading.Text = "Lot 7"
                     window.PrintToolStripButton1.PerformClick()
                     Dim page As Form1 = Global.WindowsApplication1.My.MyProject.Forms.Form1
                     Assert.True(page.Visible)
                     ' The preview controller renders pages to in-memory images instead of a
                     ' printer, so the drawn page can be inspected.
                     Dim previewed As New PreviewPrintController()
                     page.PrintDocument1.PrintController = previewed
                     page.PrintDocument1.Print()
                     Dim pages() As PreviewPageInfo = previewed.GetPreviewPageInfo()
                     Assert.Single(pages)
                     ' The heading and the row are drawn in black on the white page.
                     Using image As New Bitmap(pages(0).Image)
                         ' True when any pixel in rows top to bottom−1 has a red value under 128,
                         ' i.e. is dark.
                         Dim inked = Function(top As Integer, bottom As Integer) Enumerable.Range(top, bottom - top).Any(Function(y) Enumerable.Range(0, image.Width).Any(Function(x) image.GetPixel(x, y).R < 128))
                         ' PhysicalSize is in hundredths of an inch, so scale maps those units to
                         ' pixels; a page 1100 units and 1100 pixels tall gives 1.0, making the
                         ' heading band rows 100–124.
                         Dim scale As Double = image.Height / pages(0).PhysicalSize.Height
                         Assert.True(inked(CInt(100 * scale), CInt(125 * scale)))
                         Assert.True(inked(CInt(160 * scale), CInt(180 * scale)))
                         ' From one to four inches down, below the row, the page must be blank.
                         Assert.False(inked(CInt(200 * scale), CInt(400 * scale)))
                     End Using
                     ' Print sends the page to the default printer, cups-pdf here, which writes a PDF.
                     Dim output As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                     ' Counting files before the click lets the loop detect one new PDF, polling
                     ' up to 20 seconds.
                     Dim before As Integer = If(Directory.Exists(output), Directory.GetFiles(output).Length, 0)
                     page.btnPrint.PerformClick()
                     Dim until As Date = Now.AddSeconds(20)
                     Do While (Not Directory.Exists(output) OrElse Directory.GetFiles(output).Length = before) AndAlso Now < until
                         Pump(100)
                     Loop
                     Assert.Equal(before + 1, Directory.GetFiles(output).Length)
                     page.Close()
                 End Using
             End Sub)
    End Sub
End Class
