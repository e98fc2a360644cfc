''' <summary>
''' Checks how the main window's display follows the gauge reading. SetReading sets the reading, and
''' Shows waits for the display to catch up. The tests then check what Connect, Disconnect, Reset
''' and Enter do with that value. A reading is never compared right after SetReading, because the
''' display changes only on a later timer tick.
''' </summary>
Public Class GaugeTests
    ' Waits for the display to show the expected reading, as the 40 ms timer polls the gauge.
    Private Shared Function Shows(window As GARNOZO_New, reading As String) As String
        ' Waits at most three seconds and then returns whatever is shown, so a missing update
        ' fails the assertion with the actual text.
        Dim until As Date = Now.AddSeconds(3)
        Do While window.lblDisplay.Text <> reading AndAlso Now < until
            Pump(20)
        Loop
        Return window.lblDisplay.Text
    End Function

    <Fact>
    Public Sub ConnectShowsTheLiveReadingAndDisconnectStopsIt()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = MainWindow()
                     ' Starts from a disconnected window whatever earlier tests left, so the
                     ' disabled boxes can be checked before Connect.
                     If window.btnDisconnect.Enabled Then window.btnDisconnect.PerformClick()
                     Assert.False(window.txtwidth.Enabled)
                     SetReading("6.50")
                     window.btnConnect.PerformClick()
                     Assert.Equal("6.50", Shows(window, "6.50"))
                     Assert.True(window.txtwidth.Enabled)
                     Assert.True(window.cboGem.Enabled)
                     Assert.Equal("Connected", window.lblConnectusb.Text)
                     SetReading("-1.25")
                     Assert.Equal("-1.25", Shows(window, "-1.25"))
                     window.btnDisconnect.PerformClick()
                     ' Disconnect shows 0.00 rather than keeping the last reading of -1.25.
                     Assert.Equal("0.00", window.lblDisplay.Text)
                     Assert.False(window.txtwidth.Enabled)
                     Assert.False(window.btnEnter.Enabled)
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ResetZeroesTheDisplayAtTheCurrentReading()
        OnUi(Sub()
                 SetReading("6.50")
                 Dim window As GARNOZO_New = Connected(MainWindow().btnWeightEstimator)
                 Assert.Equal("6.50", Shows(window, "6.50"))
                 ' Reset takes the current reading, 6.50, as the new zero.
                 window.btnReset.PerformClick()
                 Assert.Equal("0.00", Shows(window, "0.00"))
                 SetReading("7.75")
                 ' Each value is shown relative to the zero: 7.75 - 6.50 = 1.25, 6.00 - 6.50 =
                 ' -0.50, and 0.00 - 6.50 = -6.50.
                 Assert.Equal("1.25", Shows(window, "1.25"))
                 SetReading("6.00")
                 Assert.Equal("-0.50", Shows(window, "-0.50"))
                 SetReading("0.00")
                 Assert.Equal("-6.50", Shows(window, "-6.50"))
                 ' Resetting while the reading is 0.00 puts the zero back at 0.00.
                 window.btnReset.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub EnterCopiesTheReadingIntoTheBoxCboEnterNames()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = Connected(MainWindow().btnWeightEstimator)
                     ' With Oval chosen, Max.Dia., Min.Dia. and Depth copy the reading into the
                     ' length, width and depth boxes in turn.
                     window.cboShape.SelectedIndex = 4
                     For Each size In {("Max.Dia.", "8.10", window.txtLength), ("Min.Dia.", "6.20", window.txtwidth), ("Depth", "4.05", window.txtDepth)}
                         SetReading(size.Item2)
                         Assert.Equal(size.Item2, Shows(window, size.Item2))
                         window.cboEnter.Text = size.Item1
                         window.btnEnter.PerformClick()
                         Assert.Equal(size.Item2, size.Item3.Text)
                     Next
                     ' For Round, the Diameter choice fills txtwidth.
                     window.cboShape.SelectedIndex = 6
                     SetReading("6.50")
                     Assert.Equal("6.50", Shows(window, "6.50"))
                     window.cboEnter.Text = "Diameter"
                     window.btnEnter.PerformClick()
                     Assert.Equal("6.50", window.txtwidth.Text)
                     ' In the gemstone estimator with shape 0, Length and Width go to txtSdia and
                     ' txtSmin. The reading is still 6.50.
                     window.btnGemstoneEstimator.PerformClick()
                     window.cboSshape.SelectedIndex = 0
                     For Each size In {("Length", window.txtSdia), ("Width", window.txtSmin)}
                         window.cboEnter.Text = size.Item1
                         window.btnEnter.PerformClick()
                         Assert.Equal("6.50", size.Item2.Text)
                     Next
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub
End Class
