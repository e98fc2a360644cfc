Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one thread that owns the program's windows, as the program's own UI thread
''' does, with the databases copied fresh beside the tests and ModuleConnect pointed at them.
''' </summary>
Friend Module TestProgram
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Friend ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "garnozo-tests-" & Guid.NewGuid().ToString("N"))
    Friend ReadOnly GaugeFile As String = Path.Combine(Folder, "gauge-reading.txt")
    Friend ReadOnly LauncherLog As String = If(Environment.GetEnvironmentVariable("LAUNCHER_LOG"), "/tmp/launcher.log")
    Private ReadOnly UiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim ui As New Thread(Sub()
                                 For Each job As Action In Work.GetConsumingEnumerable()
                                     job()
                                 Next
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("GAUGE_READING_FILE", GaugeFile)
        ' Mono's machine registry, where a test installs Excel (ExcelInstalled) or leaves it out.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Folder, "registry"))
        SetReading("0.00")
        Return ui
    End Function

    ''' <summary>Runs body on the UI thread, with a main window of its own, and rethrows what it throws.</summary>
    Friend Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Using finished As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Global.WindowsApplication1.My.MyProject.Forms.GARNOZO_New = Nothing
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             finished.Set()
                         End Try
                     End Sub)
            finished.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' The program's main window as My.Application makes it (the default instance), shown and
    ''' loaded, over fresh copies of the databases.
    ''' </summary>
    Friend Function MainWindow() As GARNOZO_New
        If Global.WindowsApplication1.My.MyProject.Forms.m_GARNOZO_New Is Nothing Then
            Dim databases As String = Directory.CreateDirectory(Path.Combine(Folder, Guid.NewGuid().ToString("N"))).FullName
            For Each database As String In {"gemstone.mdb", "customer.mdb"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, database), Path.Combine(databases, database))
            Next
            ModuleConnect.Opfilesgemstone = Path.Combine(databases, "gemstone.mdb")
            ModuleConnect.Opfilescustomer = Path.Combine(databases, "customer.mdb")
            ModuleConnect.Opfiles = ModuleConnect.Opfilescustomer
            Global.WindowsApplication1.My.MyProject.Forms.GARNOZO_New.Show()
            Pump(100)
        End If
        Return Global.WindowsApplication1.My.MyProject.Forms.GARNOZO_New
    End Function

    ''' <summary>The main window with the gauge connected, in the mode that button opens.</summary>
    Friend Function Connected(mode As Button) As GARNOZO_New
        Dim window As GARNOZO_New = MainWindow()
        If window.btnConnect.Enabled Then window.btnConnect.PerformClick()
        mode.PerformClick()
        Return window
    End Function

    ''' <summary>Excel's install key, which the program looks for before it shows the report there.</summary>
    Friend Sub ExcelInstalled()
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Office\16.0\Excel\InstallRoot").SetValue("Path", Folder)
    End Sub

    Friend Sub SetReading(millimetres As String)
        File.WriteAllText(GaugeFile, millimetres)
    End Sub

    ''' <summary>Lets the window's timers and queued events run for the given time.</summary>
    Friend Sub Pump(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Now < until
    End Sub

    ''' <summary>What the desktop launcher stand-in was asked to open while body ran.</summary>
    Friend Function Launched(body As Action) As String
        Dim before As Long = If(File.Exists(LauncherLog), New FileInfo(LauncherLog).Length, 0)
        body()
        Dim until As Date = Now.AddSeconds(5)
        Do While (Not File.Exists(LauncherLog) OrElse New FileInfo(LauncherLog).Length = before) AndAlso Now < until
            Pump(50)
        Loop
        If Not File.Exists(LauncherLog) Then Return ""
        Return File.ReadAllText(LauncherLog).Substring(CInt(before)).Trim()
    End Function
End Module

''' <summary>
''' Answers the dialogs the program shows while it lives: each message box's text is kept and the
''' box closed; a file dialog is given the next queued file name and accepted, or cancelled where
''' that name is Nothing.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Files As New Queue(Of String)
    Private WithEvents Watch As New System.Windows.Forms.Timer With {.Interval = 20}

    Public Sub New()
        Watch.Start()
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Select Case open.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                    open.Close()
                Case "DialogForm"
                    Dim name As String = Files.Dequeue()
                    Dim answers As String() = If(name Is Nothing, {"Cancel"}, {"Save", "Open"})
                    open.Controls.OfType(Of ComboBox).Last(Function(box) box.GetType() Is GetType(ComboBox)).Text = name
                    open.Controls.OfType(Of Button).First(Function(button) answers.Contains(button.Text)).PerformClick()
            End Select
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
    End Sub
End Class
