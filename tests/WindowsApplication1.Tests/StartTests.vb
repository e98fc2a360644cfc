Imports System.Reflection

''' <summary>
''' Exercises startup by calling My.Application's non-public splash and main-form factory methods
''' through reflection on the UI thread, without running the application loop. MainWindow has
''' already created and loaded the default GARNOZO_New. OnCreateMainForm must then adopt that same
''' instance for the Same check to pass. A Dialogs watcher runs throughout, so any message box
''' raised while the window loads is recorded.
''' </summary>
Public Class StartTests
    ' My.Application shows frmStartup as the splash, then makes GARNOZO_New the main window; its
    ' Load empties the report and opens on the Weight Estimator.
    <Fact>
    Public Sub StartShowsTheSplashThenTheMainWindowOnTheWeightEstimator()
        OnUi(Sub()
                 Dim application As New Global.WindowsApplication1.My.MyApplication()
                 ' Looks up a Protected instance method by name and invokes it with no arguments;
                 ' an unknown name yields Nothing from GetMethod and fails at Invoke.
                 Dim create = Function(name As String) GetType(Global.WindowsApplication1.My.MyApplication).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(application, Nothing)
                 create("OnCreateSplashScreen")
                 Assert.IsType(Of frmStartup)(application.SplashScreen)
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = MainWindow()
                     create("OnCreateMainForm")
                     Assert.Same(window, GetType(Global.WindowsApplication1.My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(application))
                     ' No box may have appeared while the window loaded and opened in its default
                     ' mode.
                     Assert.Empty(dialogs.Messages)
                     Assert.True(window.gbShape.Visible)
                     Assert.Equal("Weight Calculation", window.gbCal.Text)
                     Assert.Equal("3.05", window.txtSGAVGA.Text)
                     Assert.Equal(0, window.grdprint.RowCount)
                     Assert.Equal("StoneID", window.grdprint.Columns(0).HeaderText)
                 End Using
             End Sub)
    End Sub
End Class
