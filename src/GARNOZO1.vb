Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Ralrolin As System.Windows.Forms.Label
    Friend WithEvents gbReport As System.Windows.Forms.GroupBox
    Friend WithEvents txtheading As System.Windows.Forms.TextBox
    Friend WithEvents grdprint As System.Windows.Forms.DataGridView
    Friend WithEvents lbHeading As System.Windows.Forms.Label
    Friend WithEvents gbDic As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Bn As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblHardness As System.Windows.Forms.Label
    Friend WithEvents lblRI As System.Windows.Forms.Label
    Friend WithEvents lblSG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtHardness As System.Windows.Forms.TextBox
    Friend WithEvents txtRI As System.Windows.Forms.TextBox
    Friend WithEvents txtSG As System.Windows.Forms.TextBox
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents dtgSQL As System.Windows.Forms.DataGridView
    Friend WithEvents tmrChkHID As System.Windows.Forms.Timer

#Region "Private declaration"
    Private Diameter As Double
    Private Length As Double
    Private Depth As Double
    Private Usd As Double
    Private Maxdia As Double
    Private Mindia As Double
    Private SGAV As String
    Private DeleteId As Integer
    Private Check As Integer
    Private da As OleDbDataAdapter
    Private dt As DataTable
    ''' <summary>
    ''' This is a second adapter, dataset, table, binding source and count, mirroring the five
    ''' fields above. Each set holds its own instances.
    ''' </summary>
    Private da1 As OleDbDataAdapter
    Private dt1 As DataTable
#End Region
#Region "Add var for downloading PID and SN"
    ''' <summary>
    ''' These report buffers are Nothing until sized. They must be allocated before they are indexed
    ''' or their Length is read.
    ''' </summary>
    Private InFeatureReportBuffer() As Byte
    Private OutFeatureReportBuffer() As Byte
    Private InputReportBuffer() As Byte
#End Region

    'Def Static button picturebox and product
    Private Const ProdDisplayMode As Integer = 2
    ' 1:staic image,url
    ' 2:access url jpg,read web live image, real-time staic image saved to ./image/download/--.jpg
    'Def Static enable hyperlink
    Private Const ProdLinkEn As Boolean = True
    ' True:Enable Product Web link
    ' False:Disable Product Web link
    'Def Static hightlight hyperlink enable
    Private Const ProdHighlightEn As Boolean = True
    ' True:Hyperlink hightlight image and text
    ' False:Hyperlink only text hightlight
    'Public All picturebox control
    Private Const ProdPicBoxTotal As Integer = 15
    ''' <summary>
    ''' Ten matches the ten pbProd picture boxes declared above. ProdPicBoxTotal of fifteen matches
    ''' the fifteen per-product ProdLink strings declared below.
    ''' </summary>
    Private Const ProdShowBoxTotal As Integer = 10
    ''' <summary>
    ''' An unset Size is 0 by 0.
    ''' </summary>
    Private ProdPicBoxSize As Size
    ''' <summary>
    ''' Until set, this holds PictureBoxSizeMode.Normal, the zero value of the enum.
    ''' </summary>
    Private ProdPicBoxSizeMode As PictureBoxSizeMode
    'Def Static Thread Prop Name Structure
    'Public Static Thread Prop Name Structure
    'Public Dynamic Thread Prop Name Structure
    'Def Public Static hyperlink
    'Public Static hyperlink
    '200022
    Private intPicShowTime As Short

    '200026
    Private DeviceNotificationHandle As IntPtr  'used when registering to receive WM_DEVICECHANGE messages. Stores a handle required for unregistering.
    Private ExclusiveAccess As Boolean  'used for Read/Write sharing. True allows exclusive access to the device. (like dbExclusive in Microsoft Access)
    Private HIDHandle As Integer    'a handle to the device
    Private HIDUsage As String  'the usage values found in the device's particular HID class collection (HIDP_CAPS)
    Private MyDeviceDetected As Boolean      'True if a device is currently attached
    Private MyDevicePathName As String      'Used in sharing the class
    Private ReadHandle As Integer  'a handle for reading from the device (returned by CreateFile)
    Private WriteHandle As Integer     'a handle for writing to the device (returned by CreateFile)
    ''' <summary>
    ''' As a Boolean this field starts False, which is the 0 case in the note. The note's 1 means
    ''' True, although CInt(True) gives -1 in VB.
    ''' </summary>
    Private chooseInOutReport As Boolean ' Nobel100 : 0 = CtrlTransfer ; 1 = InFeature/OutFeature Report
    '200034
    Private chooseCtrlTranfOnly As Boolean ' Archer: 0 = HID ; 1 = Use Control Transfer

    '110228 
    Private ReceiveDataBuffer1, ReceiveDataBuffer2 As Byte
    ''' <summary>
    ''' Both fields are Double, since the single As clause covers ReceiveData and ReceiveDataOffset
    ''' alike.
    ''' </summary>
    Private ReceiveData As Double
    ''' <summary>
    ''' Each of these four is a Byte, because VB applies the trailing As to every name in the list.
    ''' Each holds only 0 to 255, so TotalStone cannot count past 255 stones.
    ''' </summary>
    Private StartByte1 As Byte
    Private StartByte2 As Byte
    Private TotalStone As Byte
    Private TotalReceiveCount As Integer
    ''' <summary>
    ''' Both are Integer and start at 0 when the form is created.
    ''' </summary>
    Private ReceiveCount, ErrorCount As Integer

    '110306
    ''' <summary>
    ''' Both are Integer. intNumPicBox holds a number, not a PictureBox.
    ''' </summary>
    Private intDiceRoll, intNumPicBox As Integer
    '110524
    ''' <summary>
    ''' A field of the form's own type. It is Nothing until assigned and is not Me unless set to it.
    ''' </summary>
    Friend frmMy As GARNOZO1
    ''' <summary>
    ''' Starts False until set.
    ''' </summary>
    Private DownloadInConnected As Boolean

#Region "Shared declaration"
    '000001
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

#End Region

End Class
