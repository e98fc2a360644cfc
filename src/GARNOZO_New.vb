Imports System.Threading
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.CompilerServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbWE As System.Windows.Forms.GroupBox
    Friend WithEvents pbGEOval As System.Windows.Forms.PictureBox
    Friend WithEvents pbGEMarquise As System.Windows.Forms.PictureBox
    Friend WithEvents pbGEPear As System.Windows.Forms.PictureBox
    Friend WithEvents pbGEHeart As System.Windows.Forms.PictureBox
    Friend WithEvents pbGEPrincess As System.Windows.Forms.PictureBox
    Friend WithEvents pbGEEmerald As System.Windows.Forms.PictureBox
    Friend WithEvents pbGECabochon As System.Windows.Forms.PictureBox
    Friend WithEvents pbGECushion As System.Windows.Forms.PictureBox
    Friend WithEvents pbGERound As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTutorial As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnContactUs As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents btnDictonay As System.Windows.Forms.Button
    Friend WithEvents btnGemstoneEstimator As System.Windows.Forms.Button
    Friend WithEvents btnWeightEstimator As System.Windows.Forms.Button
    Friend WithEvents txtGESize3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGESize2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGESize1 As System.Windows.Forms.TextBox
    Friend WithEvents lblGEDepth As System.Windows.Forms.Label
    Friend WithEvents lblGEDiameter As System.Windows.Forms.Label
    Friend WithEvents lblGELength As System.Windows.Forms.Label
    Friend WithEvents PrintToolStripButton1 As System.Windows.Forms.Button
    Friend WithEvents ExcelToolStripButton1 As System.Windows.Forms.Button
    Friend WithEvents OpenToolStripButton1 As System.Windows.Forms.Button
    Friend WithEvents SaveToolStripButton1 As System.Windows.Forms.Button
    Friend WithEvents NewToolStripButton1 As System.Windows.Forms.Button
    Friend WithEvents lblReports As System.Windows.Forms.Label
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents btnInactive As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents txtSize3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSize2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSize1 As System.Windows.Forms.TextBox
    Friend WithEvents realTimer As System.Windows.Forms.Timer
    Friend WithEvents cboEnter As System.Windows.Forms.ComboBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblexcelrpt As System.Windows.Forms.Label
    Friend WithEvents lblprintrpt As System.Windows.Forms.Label
    Friend WithEvents lblsaverpt As System.Windows.Forms.Label
    Friend WithEvents lblopenrpt As System.Windows.Forms.Label
    Friend WithEvents lblnewrpt As System.Windows.Forms.Label
    Friend WithEvents cboShape As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblRptHeading As System.Windows.Forms.Label
    Friend WithEvents gbSearch As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region

    ''' <summary>
    ''' These fields start at 0. Double division by zero does not throw; it gives Infinity, or NaN
    ''' for 0/0. For example, 1.0 / 0.0 = Infinity, which then spreads silently through any later
    ''' arithmetic.
    ''' </summary>
    Dim Diameter, Length, Depth As Double
    Dim Usd As Double
    Dim Maxdia, Mindia As Double
    Dim SGAV As String
    '-----------------------------------------------------------------------------------------------------------
    '---Database------
    Dim DeleteId As Integer
    ''' <summary>
    ''' Rows edited through the BindingSource change only the in-memory DataTable. Nothing reaches
    ''' the database until Update is called on the adapter with matching insert, update and delete
    ''' commands.
    ''' </summary>
    Dim da As OleDb.OleDbDataAdapter
    Dim dt As System.Data.DataTable

    Dim da1 As OleDb.OleDbDataAdapter
    Dim dt1 As System.Data.DataTable
    'Database End -----------

    '---Report----
    Dim Check As Integer

    'End Report--

    '------------------------------------------------------------------------------------------------------------------
    ' for windowd ID


    ''' <summary>
    ''' An array declared with empty parentheses is Nothing until it is sized or assigned. Indexing
    ''' it before that throws a NullReferenceException, and this applies to all the bare array
    ''' fields below.
    ''' </summary>
    Private InFeatureReportBuffer() As Byte
    Private OutFeatureReportBuffer() As Byte
    Private InputReportBuffer() As Byte


    ' for windowd ID

    '-----------------------------------------------------------------------------------------------------------
    ' for product display
    'Programmer has to configure display mode and link enable for the products in the application 
    'Refer to table 2 and  is application note to configure display mode, link enable and highlight enable
    'Available Display Mode: 1 to 3
    'Avalable Link Enable: true or false
    ''' <summary>
    ''' As a Const, the display mode is fixed when the program is compiled, and changing it requires
    ''' a rebuild. The Dynamic arrays are documented for mode 3 only, so they are not needed while
    ''' this stays at 2.
    ''' </summary>
    Const ProdDisplayMode As Integer = 2 '(1 to 3)
    Const ProdLinkEn As Boolean = True
    Const ProdHighlightEn As Boolean = True
    Dim DownloadInConnected As Boolean
    Const ProdPicBoxTotal As Integer = 15   'should be a multiple of ProdShowBoxTotal to have equal amount of products to be displayed after multiple clicks

    'The visible display area is limited to ProdShowBoxTotal
    Const ProdShowBoxTotal As Integer = 10   'this number determines the max number of picturebox visible on the screen
    Dim ProdPicBoxSize As System.Drawing.Size
    Dim ProdPicBoxSizeMode As System.Windows.Forms.PictureBoxSizeMode

    'Programmer has to configure display mode and link enable for the products in the application 
    'Refer to table 2 and application note to configure display mode, link enable and highlight enable
    '----------------------------------------------------------------------------


    'These fields must be read from programming mode

    'These fields must be read from programming mode

    'This structure is used on both display modes

    'This structure is used on Display Mode 3 only


    'These fields must be read from programming mode

    'This structure is used on both display modes

    '----------------------------------------------------------------------------
    'Timer for changing picture for PictureMode.3
    Dim intPicShowTime As Short

    Dim Concat As String
    ''' <summary>
    ''' An IntPtr field starts as IntPtr.Zero, which is the value to test for when deciding whether
    ''' a notification handle has been obtained.
    ''' </summary>
    Dim DeviceNotificationHandle As System.IntPtr
    Dim ExclusiveAccess As Boolean
    Dim HIDHandle As Integer
    Dim HIDUsage As String
    Dim MyDeviceDetected As Boolean

    Dim MyDevicePathName As String

    Dim ReadHandle As Integer
    Dim WriteHandle As Integer

    Dim chooseInOutReport, chooseCtrlTranfOnly As Boolean

    ''' <summary>
    ''' In VB.NET a single As clause after a comma list types every name in the list, so both
    ''' buffers are Byte. The same applies to every comma-list declaration in this class.
    ''' </summary>
    Dim ReceiveDataBuffer1, ReceiveDataBuffer2 As Byte
    Dim ReceiveData As Double

    Dim StartByte1, StartByte2 As Byte
    ''' <summary>
    ''' Byte holds only 0 to 255. VB integer overflow checking is on by default, so assigning 256
    ''' here raises an OverflowException rather than wrapping to 0.
    ''' </summary>
    Dim TotalStone As Byte
    Dim TotalReceiveCount As Integer

    Dim ReceiveCount As Integer
    Dim ErrorCount As Integer

    Dim intDiceRoll As Integer
    Dim intNumPicBox As Integer   'this number is the # of picturebox displayed on the current page

    Friend frmMy As GARNOZO_New
    ''' <summary>
    ''' Sleep suspends the calling thread for the given number of milliseconds. If it is called on
    ''' the UI thread, the form does not repaint and no Windows Forms timer ticks until it returns.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

End Class
