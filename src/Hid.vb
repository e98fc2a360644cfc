Imports System.Runtime.InteropServices

''' <summary>
''' A HID device's attributes and capabilities, and the reports the forms exchange with it: input
''' and output reports through ReadFile and WriteFile, or through control transfers, and feature
''' reports. Each Read and Write sets its success flag or result to True when the transfer worked.
''' </summary>
Friend Class Hid
    Public Capabilities As HIDP_CAPS
    Public DeviceAttributes As HIDD_ATTRIBUTES

    Public Function GetDeviceCapabilities(ByVal hidHandle As Integer) As HIDP_CAPS
        Dim preparsedData As IntPtr
        Dim capabilities As New HIDP_CAPS
        If HidD_GetPreparsedData(hidHandle, preparsedData) Then
            HidP_GetCaps(preparsedData, capabilities)
            HidD_FreePreparsedData(preparsedData)
        End If
        Return capabilities
    End Function

    ''' <summary>
    ''' The device's top-level usage as text, for example "Usage page 65280, usage 1".
    ''' </summary>
    Public Function GetHIDUsage(ByVal myCapabilities As HIDP_CAPS) As String
        Return "Usage page " & (myCapabilities.UsagePage And &HFFFF) & ", usage " & (myCapabilities.Usage And &HFFFF)
    End Function

    Public Function FlushQueue(ByVal hidHandle As Integer) As Boolean
        Return HidD_FlushQueue(hidHandle)
    End Function

    ''' <summary>
    ''' Reads one input report through the overlapped read handle, waiting up to three seconds.
    ''' </summary>
    Public Class InputReport
        Public Sub Read(ByVal readHandle As Integer, ByVal hidHandle As Integer, ByVal writeHandle As Integer, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)
            Dim overlapped As New OVERLAPPED
            overlapped.hEvent = CreateEvent(IntPtr.Zero, False, False, IntPtr.Zero)
            Dim nativeOverlapped As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(overlapped))
            Marshal.StructureToPtr(overlapped, nativeOverlapped, False)
            Dim nativeBuffer As IntPtr = Marshal.AllocHGlobal(readBuffer.Length)
            Dim bytesRead As Integer
            ReadFile(readHandle, nativeBuffer, readBuffer.Length, bytesRead, nativeOverlapped)
            success = WaitForSingleObject(overlapped.hEvent, 3000) = WAIT_OBJECT_0
            If success Then
                Marshal.Copy(nativeBuffer, readBuffer, 0, readBuffer.Length)
            Else
                CancelIo(readHandle)
            End If
            Marshal.FreeHGlobal(nativeBuffer)
            Marshal.FreeHGlobal(nativeOverlapped)
            CloseEvent(overlapped.hEvent)
        End Sub
    End Class

    Public Class InputReportViaControlTransfer
        Public Sub Read(ByVal readHandle As Integer, ByVal hidHandle As Integer, ByVal writeHandle As Integer, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)
            success = HidD_GetInputReport(hidHandle, readBuffer, readBuffer.Length)
        End Sub
    End Class

    Public Class InFeatureReport
        Public Sub Read(ByVal readHandle As Integer, ByVal hidHandle As Integer, ByVal writeHandle As Integer, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)
            success = HidD_GetFeature(hidHandle, readBuffer, readBuffer.Length)
        End Sub
    End Class

    Public Class OutputReport
        Public Function Write(ByVal reportBuffer() As Byte, ByVal deviceHandle As Integer) As Boolean
            Dim bytesWritten As Integer
            Return WriteFile(deviceHandle, reportBuffer, reportBuffer.Length, bytesWritten, IntPtr.Zero)
        End Function
    End Class

    Public Class OutputReportViaControlTransfer
        Public Function Write(ByVal reportBuffer() As Byte, ByVal deviceHandle As Integer) As Boolean
            Return HidD_SetOutputReport(deviceHandle, reportBuffer, reportBuffer.Length)
        End Function
    End Class

    Public Class OutFeatureReport
        Public Function Write(ByVal reportBuffer() As Byte, ByVal deviceHandle As Integer) As Boolean
            Return HidD_SetFeature(deviceHandle, reportBuffer, reportBuffer.Length)
        End Function
    End Class
End Class
