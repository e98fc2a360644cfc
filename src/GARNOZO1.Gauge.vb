' Drives a USB HID gauge from a Windows form in two modes: live connect, where a 40 ms timer asks
' for the current reading and shows it in hundredths of a carat, and download, where a stone count
' is requested and a 10 ms timer then fetches stored record bytes one index at a time and decodes
' them into Stone(). Every exchange goes through ReadAndWriteToDevice: callers first set
' StartByte1 (command) and StartByte2 (argument), and bytes 1 and 2 of the reply land in
' ReceiveDataBuffer1 and ReceiveDataBuffer2. The device is searched for lazily, and failed
' searches, writes and reads end in StopConnect plus StopDownload, which together stop both
' timers. Option Compare Text makes the string tests on button captions and stone names
' case-insensitive.
Option Compare Text

Imports System.Runtime.InteropServices

Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The button caption is the connect state: StartConnect sets it to "Disconnect" and
    ''' StopConnect sets it back to "Connect", so each click toggles between the two.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Try
            If btnConnect.Text = "Connect" Then
                StartConnect()
            Else
                StopConnect()
                ' The status text is cleared only on a manual disconnect; failure paths that call
                ' StopConnect leave the label text as it was and only show it.
                lblConnectusb.Text = ""
            End If
        Catch ex As Exception
            MsgBox("Connect Fail.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Try
            ' cboGo moves to item 3 before the download starts; OnDeviceChange, StartConnect and
            ' FindTheHID disable gbUSB only for item 2, so any of them that runs afterwards
            ' enables the group.
            cboGo.SelectedIndex = 3
            StartDownload()
            ' StartDownload only arms tmrDownload and returns, so this call runs before any stone
            ' byte has been fetched; the records arrive over later timer ticks.
            NewToolStripButton1_Click(sender, e)

            ' StartDownload leaves this text when its polling loop got no matching count reply.
            ' The count request is then sent anew, once.
            If lblConnectusb.Text = "Device not found !!" Then
                StartDownload()
            End If
        Catch ex As Exception
            MsgBox("Download Fail.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Tares the gauge: the current signed reading becomes the offset that tmrReceive_Tick
    ''' subtracts. Example: a reset at ReceiveData 150 followed by a reading of 400 shows 2.50.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ReceiveDataOffset = ReceiveData
        Catch ex As Exception
            MsgBox("Reset Fail.", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Runs every 40 ms while connected. The 50/100 request is sent, then the last reply stored in
    ''' ReceiveDataBuffer1/2 is decoded; with the asynchronous input-report read chosen by
    ''' StartConnect, that reply may belong to an earlier tick's request.
    ''' </summary>
    Private Sub tmrReceive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReceive.Tick

        Try

            Dim ReceiveDataCarat As Double
            Dim ReceiveDataCaratHundred As Integer
            Dim ReceiveDataCaratOneTenth As Integer
            Dim ReceiveDataCaratOneHundredth As Integer
            Dim CheckSigned As Byte
            Dim MaskDataBit As Byte

            ' StartByte1 and StartByte2 are shared with the download and connect code, so they are
            ' set again on every tick before the exchange.
            StartByte1 = 50
            StartByte2 = 100

            ReadAndWriteToDevice()
            ' Bit 7 of the high byte is the sign; its low 7 bits and the low byte form the
            ' magnitude. Example: 0x81 and 0x2C give the sign set and 1 * 256 + 44 = 300, so
            ' ReceiveData becomes -300.
            MaskDataBit = &H80
            CheckSigned = MaskDataBit And ReceiveDataBuffer2
            MaskDataBit = &H7F
            ReceiveDataBuffer2 = MaskDataBit And ReceiveDataBuffer2

            ReceiveData = (ReceiveDataBuffer2 * 256) + ReceiveDataBuffer1

            Dim CurrentSigned As Byte
            If CheckSigned = &H80 Then
                ReceiveData = -ReceiveData
                CurrentSigned = &HFF
            Else
                CurrentSigned = &H0
            End If
            ' PreviousSigned keeps the previous tick's sign as &HFF or &H0. Only a change from
            ' negative to positive negates the value again: previous &HFF with a current 300 gives
            ' -300 for that tick; a change from positive to negative leaves the already negated
            ' value as is.
            If CurrentSigned <> PreviousSigned Then
                If PreviousSigned = &HFF Then
                    ReceiveData = -ReceiveData
                End If
            End If
            PreviousSigned = CurrentSigned
            ' The tare offset is subtracted after the sign has been applied, so an offset taken on
            ' a negative reading raises later values. Example: offset -100 and reading 200 give
            ' 300, shown as 3.00.
            ReceiveDataCarat = ReceiveData - ReceiveDataOffset

            ' Values are hundredths of a carat. Example: 1234 gives 12, 3 and 4, shown as "12.34".
            ' The two fraction digits come from the absolute value, so the minus sign goes before
            ' the whole part, which alone would lose it between -1 and 0.
            ReceiveDataCaratHundred = CInt(Fix(ReceiveDataCarat / 100))
            ReceiveDataCaratOneTenth = CInt(Fix((Math.Abs(ReceiveDataCarat) Mod 100) / 10))
            ReceiveDataCaratOneHundredth = CInt(Fix(Math.Abs(ReceiveDataCarat) Mod 100 Mod 10))

            ' Results above 3000 (30.00 after the offset) leave lblDisplay unchanged for this
            ' tick; negative results have no lower limit here.
            If ReceiveDataCarat > 3000 Then Exit Sub

            ' Example: -50 gives whole part Fix(-0.5) = 0 and digits 5 and 0, so the prefix is
            ' needed and the text is "-0.50"; -250 gives -2, 5 and 0 and shows "-2.50" without it.
            lblDisplay.Text = If(ReceiveDataCarat < 0 And ReceiveDataCaratHundred = 0, "-", "") & ReceiveDataCaratHundred & "." & ReceiveDataCaratOneTenth &
                ReceiveDataCaratOneHundredth
            lblDisplay.Show()


        Catch ex As Exception
            MsgBox("Receive Fail.", MsgBoxStyle.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Runs every 10 ms during a download. Command 80 asks for the stored byte at index StartByte2;
    ''' a reply is taken as the answer when its byte 1 equals the requested index, and its byte 2 is
    ''' the data.
    ''' </summary>
    Private Sub tmrDownload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDownload.Tick

        Try

            StartByte1 = 80
            ' The requested index starts at 16 and rises by one per accepted byte. StartByte2 is a
            ' Byte, so once ReceiveCount reaches 240 the conversion throws OverflowException and
            ' the Catch below shows its message and stops the download.
            StartByte2 = ReceiveCount + 16
            ReadAndWriteToDevice()

            ' A reply left over from an earlier request fails this test and counts as an error;
            ' since ReceiveCount is unchanged, the next tick asks for the same index again.
            If ReceiveDataBuffer1 = StartByte2 Then
                ErrorCount = 0
                ReceiveCount += 1
                ' StoneBuffer is filled from index 1: the byte at device index 16 goes to
                ' StoneBuffer(1), matching the (i * 12) + 1 to (i * 12) + 12 layout that
                ' GetStoneProperty reads.
                StoneBuffer(ReceiveCount) = ReceiveDataBuffer2
                ' Integer division. Example: 24 bytes, Maximum 100 and ReceiveCount 13 give 100 *
                ' 12 \ 24 = 50; because ReceiveCount - 1 is used, the last value set is 95, just
                ' before StopDownload hides the bar.
                ProgressBarDownloading.Value = (ProgressBarDownloading.Maximum * (ReceiveCount - 1)) \ TotalReceiveCount
            Else
                ErrorCount += 1
            End If

            ' ErrorCount is reset by each accepted byte, so only ten mismatched ticks in a row end
            ' the download; StopDownload(True) resumes live polling if it was running before.
            If ErrorCount = 10 Then
                lblConnectusb.Text = "Download Error!!"
                StopDownload(True)
            End If

            ' TotalReceiveCount is TotalStone * 12 from StartDownload. GetStoneProperty decodes
            ' StoneBuffer into Stone() before InsertFromDownload is called.
            If ReceiveCount >= TotalReceiveCount Then
                Bn2.Enabled = True
                lblConnectusb.Text = "Download Complete"
                StopDownload(True)
                GetStoneProperty()
                InsertFromDownload()
            End If

        Catch ex As Exception
            MsgBox("Time for download Fail.", MsgBoxStyle.Exclamation)
            ' The Byte overflow on StartByte2 also lands here, so the download timer is stopped on
            ' that path too.
            StopDownload(True)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a new Hid and sets up both timers but leaves them off: tmrReceive (40 ms) is enabled
    ''' by StartConnect, tmrDownload (10 ms) by StartDownload. Errors here are ignored.
    ''' </summary>
    Private Sub InitailHID()

        Try

            MyHID = New Hid

            tmrReceive.Enabled = False
            tmrReceive.Interval = 40

            tmrDownload.Enabled = False
            tmrDownload.Interval = 10

            lblConnectusb.Hide()
            ProgressBarDownloading.Hide()
            lblDisplay.Text = "0.00"
            lblDisplay.Show()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles device arrival and removal notifications, which reach this form after FindTheHID
    ''' registers for them with its window handle.
    ''' </summary>
    Friend Sub OnDeviceChange(ByVal m As Message)

        Try

            ' Both act only when the notification names the path saved by FindTheHID.
            If (m.WParam.ToInt32 = DBT_DEVICEARRIVAL) Then
                If (MyDeviceManagement.DeviceNameMatch(m, MyDevicePathName)) Then

                    lblConnectusb.Text = "USB Connected."
                    lblConnectusb.Show()

                    ' Same rule as in StartConnect and FindTheHID: with cboGo on item 2 the gbUSB
                    ' group stays disabled.
                    If cboGo.SelectedIndex = 2 Then
                        gbUSB.Enabled = False
                    Else
                        gbUSB.Enabled = True
                    End If


                    lblConnectusb.Show()
                End If

            ElseIf (m.WParam.ToInt32 = DBT_DEVICEREMOVECOMPLETE) Then
                If (MyDeviceManagement.DeviceNameMatch(m, MyDevicePathName)) Then

                    ' StopDownload(False) is used so live polling is not restarted on a removed
                    ' device.
                    StopConnect()
                    StopDownload(False)
                    gbUSB.Enabled = False
                    lblConnectusb.Text = "USB Removed."
                    lblConnectusb.Show()

                    ' Clearing the flag makes the next ReadAndWriteToDevice search for the device
                    ' again through FindTheHID.
                    MyDeviceDetected = False
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends one request built from StartByte1 and StartByte2 and stores the reply in
    ''' ReceiveDataBuffer1/2; nothing is returned. When the device isn't known yet it is searched
    ''' for first, and if it is still absent both modes are stopped. Exceptions are swallowed, so
    ''' callers see a failure only through stopped timers and unchanged buffers.
    ''' </summary>
    Private Sub ReadAndWriteToDevice()

        Try

            If Not (MyDeviceDetected) Then
                MyDeviceDetected = FindTheHID()

                If Not (MyDeviceDetected) Then
                    StopConnect()
                    StopDownload(False)
                End If

            End If

            ' If the device was detected, try to read from or write to it.

            If (MyDeviceDetected) Then

                ' StartConnect and StartDownload both set chooseInOutReport to True, so from those
                ' entry points the input/output report path is taken.
                If chooseInOutReport Then
                    ExchangeInputAndOutputReports()
                Else
                    ExchangeFeatureReports()
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Output report layout: byte 0 is report ID 0, byte 1 the command, byte 2 its argument. The
    ''' reply is read synchronously by control transfer, or asynchronously as StartConnect and
    ''' StartDownload choose; in the asynchronous case this method returns before the reply is
    ''' stored.
    ''' </summary>
    Private Sub ExchangeInputAndOutputReports()

        Try
            Dim DeviceDataBuffer() As Byte
            Dim OutputReportBuffer() As Byte
            Dim ControlTransfer As Boolean = False
            ' Both handles are opened in FindTheHID; a value of -1 is taken as not open.
            If (ReadHandle <> -1) And (WriteHandle <> -1) Then

                If MyHID.Capabilities.OutputReportByteLength > 0 Then

                    ReDim OutputReportBuffer(MyHID.Capabilities.OutputReportByteLength - 1)
                    OutputReportBuffer(0) = 0
                    OutputReportBuffer(1) = StartByte1
                    ' Byte 2 is written only when the report is at least three bytes long.
                    ' Example: with OutputReportByteLength 2 only the report ID and the command
                    ' are sent.
                    If UBound(OutputReportBuffer) > 1 Then OutputReportBuffer(2) = StartByte2

                    If chooseCtrlTranfOnly Then
                        Dim myOutputReportViaControlTransfer As Hid.OutputReportViaControlTransfer
                        myOutputReportViaControlTransfer = New Hid.OutputReportViaControlTransfer
                        ControlTransfer = myOutputReportViaControlTransfer.Write(OutputReportBuffer, WriteHandle)
                    Else
                        Dim myOutputReport As Hid.OutputReport
                        myOutputReport = New Hid.OutputReport
                        ControlTransfer = myOutputReport.Write(OutputReportBuffer, WriteHandle)
                    End If

                    ' After a failed write the timers are stopped, but execution still goes on to
                    ' the read below.
                    If Not (ControlTransfer) Then
                        StopConnect() ' > 1 Stop  Contract
                        StopDownload(False)
                        lblConnectusb.Show()
                    End If
                Else
                    StopConnect() ' > 1 Stop  Contract
                    StopDownload(False)
                    lblConnectusb.Show()
                End If


                ' The same flag is reused to hold the read's success result.
                ControlTransfer = False
                If MyHID.Capabilities.InputReportByteLength > 0 Then
                    ReDim DeviceDataBuffer(MyHID.Capabilities.InputReportByteLength - 1)
                    If chooseCtrlTranfOnly Then
                        Dim myInputReportViaControlTransfer As Hid.InputReportViaControlTransfer
                        myInputReportViaControlTransfer = New Hid.InputReportViaControlTransfer
                        'ControlTransfer read
                        myInputReportViaControlTransfer.Read(ReadHandle, HIDHandle, WriteHandle, MyDeviceDetected, DeviceDataBuffer, ControlTransfer)

                        If ControlTransfer Then

                            ReceiveDataBuffer1 = DeviceDataBuffer(1)
                            ReceiveDataBuffer2 = DeviceDataBuffer(2)

                        Else
                            StopConnect() ' > 2 Stop  Contract
                            StopDownload(False)
                            lblConnectusb.Show()
                        End If
                    Else

                        Dim myInputReport As Hid.InputReport
                        myInputReport = New Hid.InputReport
                        ' The read runs on a thread-pool thread; the delegate is passed as the
                        ' state object so GetInputReportData can get it back for EndInvoke.
                        ' Nothing here waits, so ReceiveDataBuffer1/2 still hold the previous
                        ' reply when this method returns.
                        Dim myAsyncCaller As ReadInputReportDelegate = AddressOf myInputReport.Read
                        Dim ar As IAsyncResult = myAsyncCaller.BeginInvoke(ReadHandle, HIDHandle, WriteHandle, _
                            MyDeviceDetected, DeviceDataBuffer, ControlTransfer, _
                        AddressOf GetInputReportData, myAsyncCaller)
                    End If
                Else
                    StopConnect() ' > 2 Stop  Contract
                    StopDownload(False)
                    lblConnectusb.Show()
                End If
                ' End if (Myhid.Capabilities.InputReportByteLength > 0)

            Else
                StopConnect() ' > 2 Stop  Contract
                StopDownload(False)
                lblConnectusb.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Completion callback of the asynchronous input read. EndInvoke copies the ByRef results back
    ''' into MyDeviceDetected, InputReportBuffer and ControlTransfer; the reply bytes are stored
    ''' only when the read reported success.
    ''' </summary>
    Private Sub GetInputReportData(ByVal ar As IAsyncResult)

        Dim ControlTransfer As Boolean

        Try
            Dim async As ReadInputReportDelegate = CType(ar.AsyncState, ReadInputReportDelegate)
            async.EndInvoke(MyDeviceDetected, InputReportBuffer, ControlTransfer, ar)

            If ar.IsCompleted And (ControlTransfer) Then

                ' These fields are written here on the pool thread and read later by the timer
                ' handlers and StartDownload on the UI thread.
                ReceiveDataBuffer1 = InputReportBuffer(1)
                ReceiveDataBuffer2 = InputReportBuffer(2)

            Else
                ' This callback runs on a thread-pool thread; the controls and timers belong to the
                ' UI thread.
                BeginInvoke(New MethodInvoker(Sub()
                                                  StopConnect() ' > 4 Stop  Contract
                                                  StopDownload(False)
                                                  lblConnectusb.Show()
                                              End Sub))
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Feature-report variant: the same three-byte request layout is written to HIDHandle, then a
    ''' feature report is read back synchronously, so the reply is in the buffers when this method
    ''' returns. Both buffers are sized to FeatureReportByteLength.
    ''' </summary>
    Private Sub ExchangeFeatureReports()

        Try
            Dim ControlTransfer As Boolean

            If MyHID.Capabilities.FeatureReportByteLength > 0 Then

                ReDim OutFeatureReportBuffer(MyHID.Capabilities.FeatureReportByteLength - 1)
                OutFeatureReportBuffer(0) = 0
                OutFeatureReportBuffer(1) = StartByte1
                If UBound(OutFeatureReportBuffer) > 1 Then OutFeatureReportBuffer(2) = StartByte2

                ControlTransfer = myOutFeatureReport.Write(OutFeatureReportBuffer, HIDHandle)

                ' As in the input/output path, a failed write stops the timers but the read below
                ' still runs.
                If Not (ControlTransfer) Then
                    StopConnect() ' > 1 Stop  Contract
                    StopDownload(False)
                    lblConnectusb.Show()
                End If
                ' End of If -myOutFeatureReport.Write

                If MyHID.Capabilities.FeatureReportByteLength > 0 Then
                    ReDim InFeatureReportBuffer(MyHID.Capabilities.FeatureReportByteLength - 1)
                End If

                myInFeatureReport.Read(ReadHandle, HIDHandle, WriteHandle, MyDeviceDetected, InFeatureReportBuffer, ControlTransfer)

                If ControlTransfer Then

                    ReceiveDataBuffer1 = InFeatureReportBuffer(1)
                    ReceiveDataBuffer2 = InFeatureReportBuffer(2)

                Else
                    StopConnect() ' > 1 Stop  Contract
                    StopDownload(False)
                    lblConnectusb.Show()
                End If
                ' End of If - myInFeatureReport.Read
            Else
                StopConnect() ' > 5 Stop  Contract
                StopDownload(False)
                lblConnectusb.Show()
            End If
            ' End of if (Myhid.Capabilities.FeatureReportByteLength > 0)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Looks through the HID interfaces for a device with either of two vendor/product ID pairs,
    ''' keeping its path in MyDevicePathName and its query handle in HIDHandle. On a match it
    ''' registers for device notifications, reads the capabilities and opens the overlapped read
    ''' handle and the write handle used by ExchangeInputAndOutputReports. Returns MyDeviceDetected;
    ''' an exception returns False.
    ''' </summary>
    Private Function FindTheHID() As Boolean

        Dim Devicepath() As String
        Dim DevInfoGuid As System.Guid
        Dim DevIndex As Integer
        Dim deviceNeeded As Boolean
        Dim Security As FileIOApiDeclarations.SECURITY_ATTRIBUTES

        Try

            Dim HIDDevicePathName As String
            Dim MyDeviceFound As Boolean
            Dim ProductID As Short
            Dim VendorID As Short
            Dim VendorID_SN_IBM As Short
            Dim ProductID_SN_IBM As Short

            VendorID = &H1234
            ProductID = &H10
            VendorID_SN_IBM = &H4D8
            ProductID_SN_IBM = &HFDFAS

            ' Room for 128 paths. The loop below runs over the whole array length, not only the
            ' entries FindDeviceFromGuid filled, and stops early only on a match.
            Devicepath = New String(127) {}
            DevInfoGuid = System.Guid.Empty
            deviceNeeded = False
            MyDeviceDetected = False

            ' Handles opened with these attributes are inheritable; nLength must hold the
            ' structure size.
            Security.lpSecurityDescriptor = 0
            Security.bInheritHandle = True
            Security.nLength = Len(Security)

            ' HidD_GetHidGuid gives the interface class GUID of HID devices, used both for
            ' enumeration and for notification registration.
            HidApiDeclarations.HidD_GetHidGuid(DevInfoGuid)
            HIDDevicePathName = DevInfoGuid.ToString

            MyDeviceFound = MyDeviceManagement.FindDeviceFromGuid(DevInfoGuid, Devicepath)

            If MyDeviceFound Then

                DevIndex = 0
                Do
                    ' Access 0 opens the device without read or write rights, which is enough for
                    ' HidD_GetAttributes.
                    HIDHandle = FileIOApiDeclarations.CreateFile(Devicepath(DevIndex), 0, _
                    FileIOApiDeclarations.FILE_SHARE_READ Or _
                    FileIOApiDeclarations.FILE_SHARE_WRITE, _
                    Security, _
                    FileIOApiDeclarations.OPEN_EXISTING, 0, 0)

                    If (HIDHandle <> INVALID_HANDLE_VALUE) Then

                        ' HidD_GetAttributes needs Size set to the structure size before the call.
                        MyHID.DeviceAttributes.Size = Marshal.SizeOf(MyHID.DeviceAttributes)

                        ' Get the Device Attributes.
                        Dim myHIDGetAttributesAPIReturnBoolean As Boolean
                        myHIDGetAttributesAPIReturnBoolean = _
                            HidApiDeclarations.HidD_GetAttributes(HIDHandle, MyHID.DeviceAttributes)

                        ' The handle of a matching device stays open as HIDHandle; any other
                        ' device's handle is closed and the search moves on.
                        If (myHIDGetAttributesAPIReturnBoolean) = True Then

                            ' Find out if the device matches the one we're looking for.
                            If (MyHID.DeviceAttributes.VendorID = VendorID And MyHID.DeviceAttributes.ProductID = ProductID) Or (MyHID.DeviceAttributes.VendorID = VendorID_SN_IBM And MyHID.DeviceAttributes.ProductID = ProductID_SN_IBM) Then

                                ' Display the results.
                                lblConnectusb.Show()

                                'Exit the procedure if the device is found.
                                MyDeviceDetected = True

                                ' Save the DevicePathName so OnDeviceChange() knows which device is being removed.
                                MyDevicePathName = Devicepath(DevIndex)
                            Else
                                ' The Attributes aren't what we're looking for, so try the next device.
                                MyDeviceDetected = False
                                myHIDGetAttributesAPIReturnBoolean = FileIOApiDeclarations.CloseHandle(HIDHandle)
                            End If

                            ' (myHIDGetAttributesAPIReturnBoolean) = True
                        Else

                            MyDeviceDetected = False
                            myHIDGetAttributesAPIReturnBoolean = FileIOApiDeclarations.CloseHandle(HIDHandle)

                        End If

                    End If
                    ' end if if (HIDHandle <> INVALID_HANDLE_VALUE)

                    DevIndex = DevIndex + 1

                Loop Until ((MyDeviceDetected = True) Or (DevIndex = (Devicepath.Length)))

            End If
            ' end of if (mydevicefound = true)

            If (MyDeviceDetected) = True Then

                'Register to receive device notifications.
                Dim myIsSucceeded As Boolean
                ' Me.Handle is passed so the notifications arrive at this form, where
                ' OnDeviceChange compares them against MyDevicePathName.
                myIsSucceeded = MyDeviceManagement.RegisterForDeviceNotifications _
                    (MyDevicePathName, Me.Handle, DevInfoGuid, DeviceNotificationHandle)

                ' Learn the capabilities of the device.
                MyHID.Capabilities = MyHID.GetDeviceCapabilities(HIDHandle)

                ' Capabilities are fetched whether or not registration succeeded, but ReadHandle
                ' and WriteHandle are opened only when it did, so a failed registration leaves
                ' them as they were.
                If myIsSucceeded Then

                    HIDUsage = MyHID.GetHIDUsage(MyHID.Capabilities)

                    ' Get handles to use in requesting Input and Output reports.
                    ReadHandle = _
                    FileIOApiDeclarations.CreateFile(MyDevicePathName, _
                    FileIOApiDeclarations.GENERIC_READ, _
                    FileIOApiDeclarations.FILE_SHARE_READ Or _
                    FileIOApiDeclarations.FILE_SHARE_WRITE, _
                    Security, FileIOApiDeclarations.OPEN_EXISTING, _
                    FileIOApiDeclarations.FILE_FLAG_OVERLAPPED, 0)

                    ' The read handle is opened with FILE_FLAG_OVERLAPPED for the asynchronous
                    ' reads; the write handle below is not. If the read handle can't be opened,
                    ' ExclusiveAccess is set and both modes stop.
                    If ReadHandle = INVALID_HANDLE_VALUE Then
                        ExclusiveAccess = True
                        StopConnect() ' > 1 Stop  Contract
                        StopDownload(False)
                        lblConnectusb.Show()
                    Else
                        WriteHandle = FileIOApiDeclarations.CreateFile _
                        (MyDevicePathName, _
                        FileIOApiDeclarations.GENERIC_WRITE, _
                        FileIOApiDeclarations.FILE_SHARE_READ Or _
                        FileIOApiDeclarations.FILE_SHARE_WRITE, _
                        Security, _
                        FileIOApiDeclarations.OPEN_EXISTING, 0, 0)
                        MyHID.FlushQueue(ReadHandle)
                    End If

                End If

            Else
                ' No matching device: both modes stop, and StopDownload(False) does not restart
                ' live polling.
                StopConnect() ' > 1 Stop  Contract
                StopDownload(False)
            End If
            ' End of If - mydevice.detected = True

            FindTheHID = MyDeviceDetected

        Catch ex As Exception
            ' An exception skips the return assignment, so the function returns False after the
            ' gbUSB rule below is applied.
            GoTo TiepTuc
        End Try
        ' Keeps the normal path from falling into the TiepTuc block.
        Exit Function

TiepTuc:
        If cboGo.SelectedIndex = 2 Then
            gbUSB.Enabled = False
        Else
            gbUSB.Enabled = True
        End If

    End Function

    ''' <summary>
    ''' Decodes TotalStone records of 12 bytes each from StoneBuffer into Stone(1) to
    ''' Stone(TotalStone). Byte 1 is the ID, byte 2 the name code, byte 3 the shape code, bytes 4 to
    ''' 9 three big-endian 16-bit sizes and bytes 10 to 12 a 24-bit weight, sizes and weight in
    ''' hundredths. Example: weight bytes 0, 1 and 44 give 300 / 100 = 3.00.
    ''' </summary>
    Private Sub GetStoneProperty()

        Try

            Dim i As Integer

            For i = 0 To TotalStone - 1

                'Stone IDs
                Stone(i + 1).ID = StoneBuffer((i * 12) + 1)

                'Stone Names
                Stone(i + 1).Name = GetStoneName(StoneBuffer((i * 12) + 2))


                'Stone Shapes
                Stone(i + 1).Shape = GetStoneShape(StoneBuffer((i * 12) + 3))
                ' All size fields are zeroed first so that fields the branch below does not set
                ' don't keep a value from an earlier download.
                Stone(i + 1).Diameter = 0
                Stone(i + 1).MaxDiameter = 0
                Stone(i + 1).MinDiameter = 0
                Stone(i + 1).Length = 0
                Stone(i + 1).Width = 0
                Stone(i + 1).Depth = 0
                Stone(i + 1).Weight = 0

                'Stone Diameter or Length, Width, Depth
                If Stone(i + 1).Name = "Pearl" Then
                    Stone(i + 1).Diameter = ((StoneBuffer((i * 12) + 4) * 256) + StoneBuffer((i * 12) + 5)) / 100

                ElseIf Stone(i + 1).Shape = "Round" Then
                    Stone(i + 1).Diameter = ((StoneBuffer((i * 12) + 4) * 256) + StoneBuffer((i * 12) + 5)) / 100
                    Stone(i + 1).Depth = ((StoneBuffer((i * 12) + 6) * 256) + StoneBuffer((i * 12) + 7)) / 100

                ElseIf Stone(i + 1).Shape = "Oval" Then
                    Stone(i + 1).MaxDiameter = ((StoneBuffer((i * 12) + 4) * 256) + StoneBuffer((i * 12) + 5)) / 100
                    Stone(i + 1).MinDiameter = ((StoneBuffer((i * 12) + 6) * 256) + StoneBuffer((i * 12) + 7)) / 100
                    Stone(i + 1).Depth = ((StoneBuffer((i * 12) + 8) * 256) + StoneBuffer((i * 12) + 9)) / 100

                Else
                    ' Any other shape, including the "No shape" fallback, reads bytes 4 to 9 as
                    ' length, width and depth.
                    Stone(i + 1).Length = ((StoneBuffer((i * 12) + 4) * 256) + StoneBuffer((i * 12) + 5)) / 100
                    Stone(i + 1).Width = ((StoneBuffer((i * 12) + 6) * 256) + StoneBuffer((i * 12) + 7)) / 100
                    Stone(i + 1).Depth = ((StoneBuffer((i * 12) + 8) * 256) + StoneBuffer((i * 12) + 9)) / 100


                End If


                'Stone Weight (3 bytes)
                Stone(i + 1).Weight = ((StoneBuffer((i * 12) + 10) * 65536) + (StoneBuffer((i * 12) + 11) * 256) + StoneBuffer((i * 12) + 12)) / 100


            Next i

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Maps name codes 0 to 73 to names; any other code gives "No stone". GetStoneProperty compares
    ''' the result with "Pearl", so code 41 selects the diameter-only layout.
    ''' </summary>
    Private Function GetStoneName(ByVal NameID As Integer) As String
        Try

            Dim TempString As String

            TempString = "No stone"

            Select Case NameID

                Case 0 : TempString = "Diamond"
                Case 1 : TempString = "Moissanite"
                Case 2 : TempString = "Albite feldspar"
                Case 3 : TempString = "Alexandrite"
                Case 4 : TempString = "Almandite garnet"
                Case 5 : TempString = "Amber"
                Case 6 : TempString = "Andalusite"
                Case 7 : TempString = "Andradite garnet"
                Case 8 : TempString = "Apatite"
                Case 9 : TempString = "Benitoite"
                Case 10 : TempString = "Beryl"
                Case 11 : TempString = "Brazilianite"
                Case 12 : TempString = "Calcite"
                Case 13 : TempString = "Chalcedony"
                Case 14 : TempString = "Coral"
                Case 15 : TempString = "Corundum"
                Case 16 : TempString = "Cubic zirconium oxide"
                Case 17 : TempString = "Danburite"
                Case 18 : TempString = "Diopside"
                Case 19 : TempString = "Dioptase"
                Case 20 : TempString = "Fluorite"
                Case 21 : TempString = "Glass"
                Case 22 : TempString = "G.G.G."
                Case 23 : TempString = "Hematite"
                Case 24 : TempString = "Idocrase"
                Case 25 : TempString = "Iolite"
                Case 26 : TempString = "Ivory"
                Case 27 : TempString = "Jadeite"
                Case 28 : TempString = "Jet"
                Case 29 : TempString = "Kornerupine"
                Case 30 : TempString = "Kyanite"
                Case 31 : TempString = "Labradorite feldspar"
                Case 32 : TempString = "Lapis lazuli"
                Case 33 : TempString = "Malachite"
                Case 34 : TempString = "Microcline"
                Case 35 : TempString = "Moldavite"
                Case 36 : TempString = "Nephrite"
                Case 37 : TempString = "Obsidian"
                Case 38 : TempString = "Oligoclase feld"
                Case 39 : TempString = "Opal"
                Case 40 : TempString = "Orthoclase"
                Case 41 : TempString = "Pearl"
                Case 42 : TempString = "Peridot"
                Case 43 : TempString = "Plastic"
                Case 44 : TempString = "Pyrope garnet"
                Case 45 : TempString = "Quartz"
                Case 46 : TempString = "Rhodochrosite"
                Case 47 : TempString = "Rhodolite garnet"
                Case 48 : TempString = "Rhodonite"
                Case 49 : TempString = "Sapphire"
                Case 50 : TempString = "Scapolite"
                Case 51 : TempString = "Serpentine"
                Case 52 : TempString = "Shell"
                Case 53 : TempString = "Sinhalite"
                Case 54 : TempString = "Sodalite"
                Case 55 : TempString = "Sopodumene"
                Case 56 : TempString = "Spessartite garnet"
                Case 57 : TempString = "Sphene"
                Case 58 : TempString = "Spinel"
                Case 59 : TempString = "Strontium titanate "
                Case 60 : TempString = "Synthetic emerald"
                Case 61 : TempString = "Synthetic rutile"
                Case 62 : TempString = "Synthetic spinel"
                Case 63 : TempString = "TL grossularite garnet"
                Case 64 : TempString = "Topaz"
                Case 65 : TempString = "Tourmaline"
                Case 66 : TempString = "TP grossularite garnet"
                Case 67 : TempString = "Turguoise"
                Case 68 : TempString = "Verdite"
                Case 69 : TempString = "Y.A.G."
                Case 70 : TempString = "Zircon [high]"
                Case 71 : TempString = "Zircon [low]"
                Case 72 : TempString = "Zircon [medium]"
                Case 73 : TempString = "Zoisite"

            End Select

            Return TempString

        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Maps shape codes 0 to 8 to names; other codes give "No shape". Only "Round" (0) and "Oval"
    ''' (1) have their own size layout in GetStoneProperty.
    ''' </summary>
    Private Function GetStoneShape(ByVal ShapeID As Integer) As String
        Try

            Dim TempString As String

            TempString = "No shape"

            Select Case ShapeID

                Case 0 : TempString = "Round"
                Case 1 : TempString = "Oval"
                Case 2 : TempString = "Emerald"
                Case 3 : TempString = "Marquise"
                Case 4 : TempString = "Heart"
                Case 5 : TempString = "Pear"
                Case 6 : TempString = "Cushion"
                Case 7 : TempString = "Rectangular"
                Case 8 : TempString = "Cabochon"

            End Select

            Return TempString

        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Starts live polling: selects the asynchronous input/output report path, arms the 40 ms
    ''' tmrReceive and sends one 80/5 request, the same request StartDownload uses to ask for the
    ''' stone count.
    ''' </summary>
    Private Sub StartConnect()

        Try
            chooseInOutReport = True
            chooseCtrlTranfOnly = False

            btnConnect.Text = "Disconnect"
            btnReset.Enabled = True
            btnReset.BackColor = Color.Red
            tmrReceive.Enabled = True

            ' MyDeviceDetected is tested before this method's own exchange, so the message appears
            ' only if an earlier exchange already found the device.
            If MyDeviceDetected = True Then
                lblConnectusb.Text = "Device Connected"
                lblConnectusb.Show()
            End If

            StartByte1 = 80
            StartByte2 = 5
            ReadAndWriteToDevice()

        Catch ex As Exception

        Finally
            ' In Finally so the gbUSB rule is applied even when an exception ends the method
            ' early.
            If cboGo.SelectedIndex = 2 Then
                gbUSB.Enabled = False
            Else
                gbUSB.Enabled = True
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Reached from the Disconnect button and from the failure paths. It stops tmrDownload as well
    ''' as tmrReceive, so a failed exchange during a download also halts it, and it re-enables
    ''' Download.
    ''' </summary>
    Private Sub StopConnect()

        Try
            btnConnect.Text = "Connect"
            btnDownload.Enabled = True
            btnReset.Enabled = False
            btnReset.BackColor = Color.Gray
            lblDisplay.Text = "0.00"


            tmrReceive.Enabled = False
            tmrDownload.Enabled = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Pauses live polling and records in DownloadInConnected whether it was running, so
    ''' StopDownload(True) can restart it. It then asks for the stone count with 80/5 and, on a
    ''' matching reply, arms tmrDownload, which fetches the records.
    ''' </summary>
    Private Sub StartDownload()

        Try

            If tmrReceive.Enabled Then
                tmrReceive.Enabled = False
                DownloadInConnected = True
            Else
                DownloadInConnected = False
            End If

            chooseInOutReport = True
            chooseCtrlTranfOnly = False
            btnDownload.Enabled = False
            btnConnect.Enabled = False
            lblConnectusb.Hide()

            StartByte1 = 80
            StartByte2 = 5
            ' This first send and the resends on even i make six requests in all; the loop does
            ' not wait, so a match depends on GetInputReportData having already stored a reply
            ' before a check.
            ReadAndWriteToDevice()

            Dim i As Integer

            For i = 0 To 9

                If i Mod 2 = 0 Then ReadAndWriteToDevice()

                ' Byte 1 equal to 5 marks the reply to this count request; byte 2 is the number of
                ' stored stones.
                If ReceiveDataBuffer1 = StartByte2 Then

                    If ReceiveDataBuffer2 = &HFF Then ' No stone stored
                        lblConnectusb.Text = "No stone !!"
                        lblConnectusb.Show()
                        StopDownload(True)
                        Exit Sub
                    End If

                    ' Each stone is 12 bytes, fetched from index 16 upward. Example: 3 stones give
                    ' 36 bytes at indexes 16 to 51. Up to 20 stones (240 bytes, last index 255)
                    ' fit the Byte index.
                    TotalStone = ReceiveDataBuffer2
                    TotalReceiveCount = ReceiveDataBuffer2 * 12
                    ReceiveCount = 0
                    ErrorCount = 0

                    lblConnectusb.Hide()
                    tmrDownload.Enabled = True
                    lblConnectusb.Text = "Downloading"
                    Bn2.Enabled = False
                    ProgressBarDownloading.Show()

                    ProgressBarDownloading.Value = 0

                    Exit Sub

                End If

            Next i
            lblConnectusb.Text = "Device not found !!"
            StopDownload(True)


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stops tmrDownload and re-enables both buttons. With ChkTmrConntect True, as passed by the
    ''' download's own outcomes, live polling restarts only if it was running when StartDownload
    ''' began; device failures pass False.
    ''' </summary>
    Private Sub StopDownload(ByVal ChkTmrConntect As Boolean)

        Try

            tmrDownload.Enabled = False

            If DownloadInConnected And ChkTmrConntect Then StartConnect()

            lblConnectusb.Show()
            Me.btnDownload.Enabled = True
            Me.btnConnect.Enabled = True

            ProgressBarDownloading.Hide()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Empty body, so a call has no effect.
    ''' </summary>
    Public Shared Sub HandleException(ByVal moduleName As String, ByVal e As Exception)
    End Sub

End Class
