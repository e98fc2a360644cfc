Imports System.Runtime.InteropServices

''' <summary>
''' Windows HID API (hid.dll): the HID class GUID, a device's IDs and capabilities, and its reports.
''' </summary>
Module HidApiDeclarations
    ''' <summary>
    ''' Filled by HidD_GetAttributes, which expects Size to hold this structure's byte length before
    ''' the call. The IDs are unsigned 16-bit values held in Short fields, so any value above 32767
    ''' reads as negative.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure HIDD_ATTRIBUTES
        Dim Size As Integer
        Dim VendorID As Short
        Dim ProductID As Short
        Dim VersionNumber As Short
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure HIDP_CAPS
        ''' <summary>
        ''' These are USHORT in the native structure. A usage page of &amp;HFF00 comes back as -256,
        ''' and GetHIDUsage masks it with &amp;HFFFF to get back 65280.
        ''' </summary>
        Dim Usage As Short
        Dim UsagePage As Short
        ''' <summary>
        ''' The report lengths count the leading report ID byte, so they are the buffer sizes the
        ''' report calls need.
        ''' </summary>
        Dim InputReportByteLength As Short
        Dim OutputReportByteLength As Short
        Dim FeatureReportByteLength As Short
        ''' <summary>
        ''' SizeConst makes the 17 reserved words lie inline, which keeps the counts after them at
        ''' their native offsets.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Dim Reserved() As Short
        Dim NumberLinkCollectionNodes As Short
        Dim NumberInputButtonCaps As Short
        Dim NumberInputValueCaps As Short
        Dim NumberInputDataIndices As Short
        Dim NumberOutputButtonCaps As Short
        Dim NumberOutputValueCaps As Short
        Dim NumberOutputDataIndices As Short
        Dim NumberFeatureButtonCaps As Short
        Dim NumberFeatureValueCaps As Short
        Dim NumberFeatureDataIndices As Short
    End Structure

    Public Declare Sub HidD_GetHidGuid Lib "hid.dll" (ByRef HidGuid As Guid)
    Public Declare Function HidD_GetAttributes Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByRef Attributes As HIDD_ATTRIBUTES) As Boolean
    ''' <summary>
    ''' Allocates the preparsed data that HidP_GetCaps reads. It must be freed with
    ''' HidD_FreePreparsedData afterwards, as GetDeviceCapabilities does.
    ''' </summary>
    Public Declare Function HidD_GetPreparsedData Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByRef PreparsedData As IntPtr) As Boolean
    Public Declare Function HidD_FreePreparsedData Lib "hid.dll" (ByVal PreparsedData As IntPtr) As Boolean
    Public Declare Function HidP_GetCaps Lib "hid.dll" (ByVal PreparsedData As IntPtr, ByRef Capabilities As HIDP_CAPS) As Integer
    Public Declare Function HidD_FlushQueue Lib "hid.dll" (ByVal HidDeviceObject As Integer) As Boolean
    ''' <summary>
    ''' The byte array is passed as a pointer, so the driver fills the caller's array in place. Its
    ''' first byte is the report ID.
    ''' </summary>
    Public Declare Function HidD_GetInputReport Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByVal lpReportBuffer() As Byte, ByVal ReportBufferLength As Integer) As Boolean
    Public Declare Function HidD_SetOutputReport Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByVal lpReportBuffer() As Byte, ByVal ReportBufferLength As Integer) As Boolean
    Public Declare Function HidD_GetFeature Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByVal lpReportBuffer() As Byte, ByVal ReportBufferLength As Integer) As Boolean
    Public Declare Function HidD_SetFeature Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByVal lpReportBuffer() As Byte, ByVal ReportBufferLength As Integer) As Boolean
End Module
