Imports System.Runtime.InteropServices

''' <summary>
''' Windows device API (setupapi.dll, user32.dll): listing the interfaces of a device class and
''' receiving WM_DEVICECHANGE for them.
''' </summary>
Module DeviceManagementApiDeclarations
    ''' <summary>
    ''' Event codes that Windows puts in WParam of WM_DEVICECHANGE when a device interface arrives
    ''' or has been removed.
    ''' </summary>
    Public Const DBT_DEVICEARRIVAL As Integer = &H8000
    Public Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    ''' <summary>
    ''' Device type stored at byte 4 of a broadcast header. DeviceNameMatch checks the message
    ''' against this value before reading any name.
    ''' </summary>
    Public Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = 0
    ''' <summary>
    ''' These are Or-ed together for SetupDiGetClassDevs, so the set lists only present devices,
    ''' grouped by interface class.
    ''' </summary>
    Public Const DIGCF_PRESENT As Integer = &H2
    Public Const DIGCF_DEVICEINTERFACE As Integer = &H10

    <StructLayout(LayoutKind.Sequential)>
    Public Structure SP_DEVICE_INTERFACE_DATA
        Dim cbSize As Integer
        Dim InterfaceClassGuid As Guid
        Dim Flags As Integer
        Dim Reserved As IntPtr
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure DEV_BROADCAST_DEVICEINTERFACE
        Dim dbcc_size As Integer
        Dim dbcc_devicetype As Integer
        Dim dbcc_reserved As Integer
        Dim dbcc_classguid As Guid
        ''' <summary>
        ''' Holds only the first UTF-16 unit of the name. The header before it is 4 + 4 + 4 + 16 =
        ''' 28 bytes, which is the offset DeviceNameMatch reads the full name from.
        ''' </summary>
        Dim dbcc_name As Short
    End Structure

    Public Declare Unicode Function SetupDiGetClassDevs Lib "setupapi.dll" Alias "SetupDiGetClassDevsW" (ByRef ClassGuid As Guid, ByVal Enumerator As IntPtr, ByVal hwndParent As IntPtr, ByVal Flags As Integer) As IntPtr
    Public Declare Function SetupDiEnumDeviceInterfaces Lib "setupapi.dll" (ByVal DeviceInfoSet As IntPtr, ByVal DeviceInfoData As IntPtr, ByRef InterfaceClassGuid As Guid, ByVal MemberIndex As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) As Boolean
    ''' <summary>
    ''' Called twice per interface: first with a zero pointer and size 0 to learn RequiredSize, then
    ''' with a buffer of that size.
    ''' </summary>
    Public Declare Unicode Function SetupDiGetDeviceInterfaceDetail Lib "setupapi.dll" Alias "SetupDiGetDeviceInterfaceDetailW" (ByVal DeviceInfoSet As IntPtr, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, ByVal DeviceInterfaceDetailData As IntPtr, ByVal DeviceInterfaceDetailDataSize As Integer, ByRef RequiredSize As Integer, ByVal DeviceInfoData As IntPtr) As Boolean
    Public Declare Function SetupDiDestroyDeviceInfoList Lib "setupapi.dll" (ByVal DeviceInfoSet As IntPtr) As Boolean
    Public Declare Unicode Function RegisterDeviceNotification Lib "user32.dll" Alias "RegisterDeviceNotificationW" (ByVal hRecipient As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As Integer) As IntPtr
End Module
