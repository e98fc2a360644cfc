''' <summary>
''' Builds a report stone by stone and checks the report grid after New, Add, Record, Remove and
''' navigation. Stones and Estimate are shared with the other test classes. Estimate fills the
''' weight estimator and clicks Calculate, and Stones flattens the grid into one string per row.
''' Each test is checked through those strings and the messages in dialogs.Messages.
''' </summary>
Public Class ReportTests
    ' The report grid's rows as "stoneid name shape length width diameter maxdia mindia depth weight".
    Friend Shared Function Stones(window As GARNOZO_New) As List(Of String)
        ' Convert.ToString turns an empty or DBNull cell into an empty string, so missing fields
        ' appear as extra spaces.
        Return window.grdprint.Rows.Cast(Of DataGridViewRow).Select(Function(row) String.Join(" ", row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) Convert.ToString(cell.Value)))).ToList()
    End Function

    Friend Shared Sub Estimate(window As GARNOZO_New, gem As String, shape As Integer, sizes As String())
        window.cboGem.SelectedItem = gem
        window.cboShape.SelectedIndex = shape
        ' The length box is filled only when it is enabled, so a Round stone never uses sizes(0).
        ' The price per carat is always 100.
        If window.txtLength.Enabled Then window.txtLength.Text = sizes(0)
        window.txtwidth.Text = sizes(1)
        window.txtDepth.Text = sizes(2)
        window.txtUsd.Text = "100"
        window.btnCal.PerformClick()
    End Sub

    <Fact>
    Public Sub NewAddRecordRemoveAndMoveThroughTheReport()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = Connected(MainWindow().btnReports)
                     window.NewToolStripButton1.PerformClick()
                     Assert.Empty(Stones(window))
                     Estimate(window, "Diamond", 6, {"", "6.50", "3.90"})
                     window.btnAdd.PerformClick()
                     Estimate(window, "Ruby", 4, {"8", "6", "4.5"})
                     window.btnAdd.PerformClick()
                     ' A stone whose length is left empty is refused.
                     window.txtLength.Text = ""
                     window.btnAdd.PerformClick()
                     Assert.Equal({"Please insert all value"}, dialogs.Messages)
                     ' Cleared so that the single message at the end can only be the Record one.
                     dialogs.Messages.Clear()
                     window.btnWeightEstimator.PerformClick()
                     Estimate(window, "Emerald", 7, {"7", "5", "3"})
                     window.btnDownload.PerformClick()
                     Assert.Equal({"Successfully recorded into report!"}, dialogs.Messages)
                     ' The Emerald recorded from the weight estimator joins as stone 3. The grid
                     ' keeps Diamond's typed 6.50 and 3.90.
                     Assert.Equal({"1 Diamond Round   6.50   3.90 1", "2 Ruby Oval    8 6 4.5 1.83", "3 Emerald Emerald 7 5    3 0.75"}, Stones(window))
                     window.btnReports.PerformClick()
                     window.BindingNavigatorMoveLastItem.PerformClick()
                     Assert.Equal("3", window.cboBn2.Text)
                     window.BindingNavigatorMovePreviousItem.PerformClick()
                     Assert.Equal("2", window.cboBn2.Text)
                     ' Removing stone 2 renumbers the Emerald from 3 to 2.
                     window.btnRemove.PerformClick()
                     Assert.Equal({"1 Diamond Round   6.50   3.90 1", "2 Emerald Emerald 7 5    3 0.75"}, Stones(window))
                     window.BindingNavigatorMoveFirstItem.PerformClick()
                     Assert.Equal("1", window.cboBn2.Text)
                     window.NewToolStripButton1.PerformClick()
                     Assert.Empty(Stones(window))
                     Assert.Single(dialogs.Messages)
                 End Using
             End Sub)
    End Sub
End Class
