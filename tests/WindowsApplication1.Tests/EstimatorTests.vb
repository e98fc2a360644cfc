''' <summary>
''' Exercises both estimators of the main window. The weight estimator turns a gem's average S.G., a
''' shape and typed sizes into carats and a price. The gemstone estimator runs the other way: from a
''' weight and sizes to an S.G. range and the gems whose range holds it. Each class has a helper
''' that passes the estimator's button to Connected and sets the shape. The weight helper also sets
''' the gem, and the gemstone helper also fills the boxes and clicks Calculate. The tests then
''' compare boxes, grids, colours and the messages in dialogs.Messages.
''' </summary>
Public Class WeightEstimatorTests
    ''' <summary>
    ''' shape is an index into cboShape: 4 is Oval, 6 is Round and 7 is Emerald, matching the
    ''' picture order and labels checked below.
    ''' </summary>
    Private Shared Function WeightEstimator(gem As String, shape As Integer) As GARNOZO_New
        Dim window As GARNOZO_New = Connected(MainWindow().btnWeightEstimator)
        window.cboGem.SelectedItem = gem
        window.cboShape.SelectedIndex = shape
        Return window
    End Function

    <Fact>
    Public Sub CalculateGivesTheCaratWeightAndPriceFromTheGemsAverageSG()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     ' Diamond, Round: 6.50² × 3.90 × 3.52 × 0.001732 = 1.0046 ct, shown as 1.
                     Dim window As GARNOZO_New = WeightEstimator("Diamond", 6)
                     ' Choosing Diamond puts its average S.G., 3.52, into the box the weight is
                     ' computed from.
                     Assert.Equal("3.52", window.txtSGAVGA.Text)
                     window.txtwidth.Text = "6.50"
                     window.txtDepth.Text = "3.90"
                     window.txtUsd.Text = "1000"
                     ' Price is the shown weight times the USD per carat: 1 × 1000 = 1000, not
                     ' 1.0046 × 1000.
                     window.btnCal.PerformClick()
                     Assert.Equal("1", window.txtCweight.Text)
                     Assert.Equal("1000", window.txtCprice.Text)
                     ' Ruby, Oval: the mean of 8 and 6 squared × 4.5 × 4.00 × 0.00208 = 1.83 ct.
                     window = WeightEstimator("Ruby", 4)
                     window.txtLength.Text = "8"
                     window.txtwidth.Text = "6"
                     window.txtDepth.Text = "4.5"
                     window.txtUsd.Text = "500"
                     window.btnCal.PerformClick()
                     ' 7² × 4.5 × 4.00 × 0.00208 = 1.83456, shown to two places as 1.83.
                     Assert.Equal("1.83", window.txtCweight.Text)
                     ' The price again uses the rounded weight: 1.83 × 500 = 915, where 1.83456 ×
                     ' 500 would give about 917.
                     Assert.Equal("915", window.txtCprice.Text)
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub EachShapeShowsItsPictureAndSizeBoxes()
        OnUi(Sub()
                 Dim window As GARNOZO_New = WeightEstimator("Ruby", 0)
                 Dim pictures() As PictureBox = {window.pbCushion, window.pbCabochon, window.pbHeart, window.pbMarquise, window.pbOval, window.pbPear, window.pbRound, window.pbEmerald, window.pbPrincess}
                 ' Every shape index from 0 to 8 is tried. Only the picture at the same position
                 ' in the array may be visible.
                 For shape As Integer = 0 To 8
                     window.cboShape.SelectedIndex = shape
                     For Each picture As PictureBox In pictures
                         Assert.Equal(picture Is pictures(shape), picture.Visible)
                     Next
                     ' Round alone hides the second size box and disables the length box.
                     Assert.Equal(shape <> 6, window.txtSize1.Visible)
                     Assert.Equal(shape <> 6, window.txtLength.Enabled)
                     ' The label over txtwidth reads Min.Dia. for Oval, Diameter for Round and
                     ' Width for every other shape.
                     Assert.Equal(If(shape = 4, "Min.Dia.", If(shape = 6, "Diameter", "Width")), window.lblDiameter.Text)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub WarningsForAnEmptyBoxMinAboveMaxTheOtherDecimalMarkAndNonNumbers()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = WeightEstimator("Ruby", 4)
                     window.txtLength.Text = "6"
                     window.txtwidth.Text = "8"
                     ' With depth empty the depth box turns red and the missing-value message
                     ' comes first. The minimum of 8 above the maximum of 6 is not reported on
                     ' this click.
                     window.btnCal.PerformClick()
                     Assert.Equal(Color.Red, window.txtDepth.BackColor)
                     window.txtDepth.Text = "4"
                     ' For Oval, txtwidth is the minimum diameter, so once depth is filled 8 over
                     ' 6 is refused and no weight is shown.
                     window.btnCal.PerformClick()
                     Assert.Equal(Color.White, window.txtDepth.BackColor)
                     Assert.Equal("", window.txtCweight.Text)
                     ' A comma decimal empties the box as it is typed, before any Calculate.
                     window.txtDepth.Text = "4,5"
                     Assert.Equal("", window.txtDepth.Text)
                     ' A non-number typed into txtSize1 is expected to leave txtLength empty and
                     ' raise the number-only message.
                     window.txtSize1.Text = "abc"
                     Assert.Equal("", window.txtLength.Text)
                     Assert.Equal({"Please insert all value", "Min.Dia. should not be more than Max.Dia.", "Please use '.' for decimals!", "Please insert number only!"}, dialogs.Messages)
                 End Using
             End Sub)
    End Sub
End Class

Public Class GemstoneEstimatorTests
    ''' <summary>
    ''' sizes holds the diameter, minimum and depth texts in that order. A size whose box is
    ''' disabled for the chosen shape is skipped, so its entry may be empty.
    ''' </summary>
    Private Shared Function GemstoneEstimator(shape As Integer, weight As String, sizes As String()) As GARNOZO_New
        Dim window As GARNOZO_New = Connected(MainWindow().btnGemstoneEstimator)
        window.cboSshape.SelectedIndex = shape
        window.txtSweight.Text = weight
        For Each size In {(window.txtSdia, 0), (window.txtSmin, 1), (window.txtSdepth, 2)}
            If size.Item1.Enabled Then size.Item1.Text = sizes(size.Item2)
        Next
        window.btnCal.PerformClick()
        Return window
    End Function

    <Fact>
    Public Sub CalculateGivesTheSGAndTheGemsWhoseRangeHoldsIt()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     ' 1.00 ct, Round 6.50 by 3.90: 3.50 by the diamond factor, 3.18 by the others.
                     Dim window As GARNOZO_New = GemstoneEstimator(6, "1.00", {"", "6.50", "3.90"})
                     ' 1.00 / (6.50² × 3.90 × 0.001732) = 3.504 and 1.00 / (6.50² × 3.90 ×
                     ' 0.001909) = 3.179. They are shown low first with the trailing zero dropped.
                     Assert.Equal("3.18-3.5", window.txtCweight.Text)
                     Dim names As List(Of String) = window.dtgShow.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Select(Function(row) CStr(row.Cells(0).Value)).ToList()
                     ' The test expects Diamond and Apatite to fall in the computed range, and
                     ' Moissanite and Ruby to fall outside it.
                     Assert.Contains("Diamond", names)
                     Assert.Contains("Apatite", names)
                     Assert.DoesNotContain("Moissanite", names)
                     Assert.DoesNotContain("Ruby", names)
                     Assert.Equal("S.G. Average", window.dtgShow.Columns(1).HeaderText)
                     ' Record puts the stone in the report under the names of the gems found.
                     window.btnDownload.PerformClick()
                     Assert.Equal({"Successfully recorded into report!"}, dialogs.Messages)
                     ' The stone name is the found names joined by "; ". The empty length, width,
                     ' max and min fields leave runs of three spaces, and the weight keeps its
                     ' typed 1.00.
                     Assert.Equal("1 " & String.Join("; ", names) & " Round   6.50   3.90 1.00", ReportTests.Stones(window).Single())
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub NoGemFoundAnEmptyWeightAndMinAboveMaxAreRefused()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     ' At 10 ct the S.G. works out to about 31.8 to 35.0. No gem matches, so the
                     ' weight box is cleared with the not-found message.
                     Dim window As GARNOZO_New = GemstoneEstimator(6, "10", {"", "6.50", "3.90"})
                     Assert.Equal("", window.txtSweight.Text)
                     GemstoneEstimator(6, "", {"", "6.50", "3.90"})
                     Assert.Equal(Color.Red, window.txtSweight.BackColor)
                     ' Oval with 6 as the maximum and 8 as the minimum is refused, and no S.G. is
                     ' shown.
                     window = GemstoneEstimator(4, "1", {"6", "8", "4"})
                     Assert.Equal("", window.txtCweight.Text)
                     Assert.Equal({"Not Found In Record", "Please insert all value", "Min.Dia. should not be more than Max.Dia."}, dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub AWeightBelowOneCaratTypedWithADecimalComma()
        OnUi(Sub()
                 Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                 Dim uiCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
                 ' German culture makes the comma the decimal mark, so 0,85, 6,50 and 3,90 are
                 ' expected to be read without any warning.
                 Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                 Threading.Thread.CurrentThread.CurrentUICulture = Threading.Thread.CurrentThread.CurrentCulture
                 Try
                     Using dialogs As New Dialogs()
                         ' 0,85 ct, Round 6,50 by 3,90: 0.85 / (6.5² × 3.9 × 0.001909) = 2.70.
                         Dim window As GARNOZO_New = GemstoneEstimator(6, "0,85", {"", "6,50", "3,90"})
                         Assert.Empty(dialogs.Messages)
                         ' The single result is written with the culture's comma, and Trim drops
                         ' any spaces around it.
                         Assert.Equal("2,7", window.txtCweight.Text.Trim())
                     End Using
                 Finally
                     ' Restored in Finally so a failed assertion does not leave German culture on
                     ' this thread for later tests.
                     Threading.Thread.CurrentThread.CurrentCulture = culture
                     Threading.Thread.CurrentThread.CurrentUICulture = uiCulture
                 End Try
             End Sub)
    End Sub
End Class
