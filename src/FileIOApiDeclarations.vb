Imports System.Runtime.InteropServices

''' <summary>
''' Windows file API (kernel32) used to open the gauge's HID interface and exchange its reports.
''' Handles are kept as Integer, as the forms keep them.
''' </summary>
Module FileIOApiDeclarations
    Public Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Public Const FILE_SHARE_READ As Integer = &H1
    Public Const FILE_SHARE_WRITE As Integer = &H2
    ''' <summary>
    ''' &amp;H80000000 is a negative Integer in VB, but Or with GENERIC_WRITE still gives the bit
    ''' pattern Windows expects for read and write access.
    ''' </summary>
    Public Const GENERIC_READ As Integer = &H80000000
    Public Const GENERIC_WRITE As Integer = &H40000000
    ''' <summary>
    ''' CreateFile returns this when the open fails, and the Integer handle is compared against it.
    ''' </summary>
    Public Const INVALID_HANDLE_VALUE As Integer = -1
    Public Const OPEN_EXISTING As Integer = 3
    ''' <summary>
    ''' WaitForSingleObject returns this when the event is signalled within the timeout.
    ''' </summary>
    Public Const WAIT_OBJECT_0 As Integer = 0

    <StructLayout(LayoutKind.Sequential)>
    Public Structure SECURITY_ATTRIBUTES
        Dim nLength As Integer
        Dim lpSecurityDescriptor As Integer
        Dim bInheritHandle As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure OVERLAPPED
        ''' <summary>
        ''' Internal fields are IntPtr so the structure's size follows the process's pointer width.
        ''' hEvent is the event Windows signals when the overlapped operation finishes.
        ''' </summary>
        Dim Internal As IntPtr
        Dim InternalHigh As IntPtr
        Dim Offset As Integer
        Dim OffsetHigh As Integer
        Dim hEvent As IntPtr
    End Structure

    Public Declare Unicode Function CreateFile Lib "kernel32" Alias "CreateFileW" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Boolean
    Public Declare Unicode Function CreateEvent Lib "kernel32" Alias "CreateEventW" (ByVal lpEventAttributes As IntPtr, ByVal bManualReset As Boolean, ByVal bInitialState As Boolean, ByVal lpName As IntPtr) As IntPtr
    ''' <summary>
    ''' lpOverlapped is a raw pointer, so an OVERLAPPED must be marshalled to unmanaged memory and
    ''' stay there until the read completes or CancelIo is called.
    ''' </summary>
    Public Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByVal lpBuffer As IntPtr, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    Public Declare Function WriteFile Lib "kernel32" (ByVal hFile As Integer, ByVal lpBuffer() As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    Public Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As IntPtr, ByVal dwMilliseconds As Integer) As Integer
    Public Declare Function CancelIo Lib "kernel32" (ByVal hFile As Integer) As Boolean
    ''' <summary>
    ''' This is CloseHandle under another name. It takes IntPtr so event handles from CreateEvent
    ''' can be closed, while file handles stay Integer.
    ''' </summary>
    Public Declare Function CloseEvent Lib "kernel32" Alias "CloseHandle" (ByVal hObject As IntPtr) As Boolean
End Module
