Imports System.Runtime.InteropServices

''' <summary>
''' Finds the device interfaces of a class, registers the form for their arrival and removal, and
''' tells whether a WM_DEVICECHANGE message names a given device.
''' </summary>
Public Class DeviceManagement

    ''' <summary>
    ''' Fills devicePathName with the path of each present interface of the class, from index 0.
    ''' Returns True when at least one was found.
    ''' </summary>
    Public Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName() As String) As Boolean
        Dim deviceFound As Boolean = False
        Dim deviceInfoSet As IntPtr = SetupDiGetClassDevs(myGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)
        Dim memberIndex As Integer = 0
        Dim interfaceData As New SP_DEVICE_INTERFACE_DATA
        interfaceData.cbSize = Marshal.SizeOf(interfaceData)
        Do While memberIndex <= UBound(devicePathName) AndAlso SetupDiEnumDeviceInterfaces(deviceInfoSet, IntPtr.Zero, myGuid, memberIndex, interfaceData)
            Dim bufferSize As Integer
            SetupDiGetDeviceInterfaceDetail(deviceInfoSet, interfaceData, IntPtr.Zero, 0, bufferSize, IntPtr.Zero)
            Dim detailData As IntPtr = Marshal.AllocHGlobal(bufferSize)
            ' cbSize of SP_DEVICE_INTERFACE_DETAIL_DATA_W: 8 on 64-bit Windows, 6 on 32-bit.
            Marshal.WriteInt32(detailData, If(IntPtr.Size = 8, 8, 4 + Marshal.SystemDefaultCharSize))
            If SetupDiGetDeviceInterfaceDetail(deviceInfoSet, interfaceData, detailData, bufferSize, bufferSize, IntPtr.Zero) Then
                devicePathName(memberIndex) = Marshal.PtrToStringUni(New IntPtr(detailData.ToInt64() + 4))
                deviceFound = True
            End If
            Marshal.FreeHGlobal(detailData)
            memberIndex += 1
        Loop
        SetupDiDestroyDeviceInfoList(deviceInfoSet)
        Return deviceFound
    End Function

    ''' <summary>
    ''' Asks Windows to send the form WM_DEVICECHANGE for interfaces of the class.
    ''' </summary>
    Public Function RegisterForDeviceNotifications(ByVal devicePathName As String, ByVal formHandle As IntPtr, ByVal classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean
        Dim broadcastInterface As New DEV_BROADCAST_DEVICEINTERFACE
        broadcastInterface.dbcc_size = Marshal.SizeOf(broadcastInterface)
        broadcastInterface.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE
        broadcastInterface.dbcc_classguid = classGuid
        Dim buffer As IntPtr = Marshal.AllocHGlobal(broadcastInterface.dbcc_size)
        Marshal.StructureToPtr(broadcastInterface, buffer, False)
        deviceNotificationHandle = RegisterDeviceNotification(formHandle, buffer, DEVICE_NOTIFY_WINDOW_HANDLE)
        Marshal.FreeHGlobal(buffer)
        Return deviceNotificationHandle <> IntPtr.Zero
    End Function

    ''' <summary>
    ''' True when the message's DEV_BROADCAST_DEVICEINTERFACE names mydevicePathName.
    ''' </summary>
    Public Function DeviceNameMatch(ByVal m As Message, ByVal mydevicePathName As String) As Boolean
        If m.LParam = IntPtr.Zero OrElse mydevicePathName Is Nothing Then Return False
        Dim size As Integer = Marshal.ReadInt32(m.LParam)
        If Marshal.ReadInt32(m.LParam, 4) <> DBT_DEVTYP_DEVICEINTERFACE Then Return False
        ' The name follows the 28-byte header, in UTF-16, up to the structure's size.
        Dim deviceName As String = Marshal.PtrToStringUni(New IntPtr(m.LParam.ToInt64() + 28), (size - 28) \ 2).TrimEnd(ChrW(0))
        Return String.Compare(deviceName, mydevicePathName, True) = 0
    End Function
End Class
