' Drives a USB HID device from a Windows form and writes stone measurements into an OleDb table.
' FindTheHID finds the device by vendor and product ID and opens its handles. ReadAndWriteToDevice
' sends the two command bytes StartByte1 and StartByte2 and leaves the two reply bytes in
' ReceiveDataBuffer1 and ReceiveDataBuffer2, using either input/output reports or feature reports.
' tmrReceive polls a signed reading and shows it in hundredths, while tmrDownload pulls a block
' byte by byte into StoneBuffer, which GetStoneProperty decodes into the Stone array. Option
' Compare Text makes the string tests here case-insensitive, including the "Pearl", "Round" and
' "Oval" checks.
Option Compare Text

Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

#Region "Button Click"
    ''' <summary>
    ''' Any exception from StartConnect is reduced to a single "Connect Fail." message with no
    ''' details, and the form stays open.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Try
            StartConnect()
        Catch ex As Exception
            MsgBox("Connect Fail.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the SQL text and the value array together, then runs the insert. OleDb binds "?"
    ''' placeholders by position, so each value array must list its values in exactly the order of
    ''' its column list.
    ''' </summary>
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Dim strSql As String
        Dim SqlValues() As Object = Nothing
        Try
            ' Only these six fields are required. If any is empty, a warning is shown and the
            ' method returns before Num changes, so no id is used up.
            If txtwidth.Text = "" Or txtDepth.Text = "" Or txtUsd.Text = "" Or txtCweight.Text = "" Or cboGem.Text = "" Or cboShape.Text = "" Then
                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The new row's stoneid is Num after this increment; for example, Num 4 gives the row
            ' stoneid 5.
            Num += 1

            ' State 0 takes the cboGem, cboShape and txt fields. State 1 takes Concat as the stone
            ' name plus the S-prefixed fields.
            Select Case ButtonClickState
                Case 0
                    ' By default the first two measurements go to length and width. The shape
                    ' cases below replace the SQL and the values together.
                    strSql = "insert into customerusb(stoneid,stonename,shape,length,width,depth,weight) values(?,?,?,?,?,?,?)"
                    SqlValues = New Object() {Num, cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
                    ' Shape index 4 writes the first two measurements to maxdia and mindia. Index
                    ' 6 writes one diameter, taken from txtwidth, so there are six parameters
                    ' instead of seven. For example, width 5.2, depth 3.1 and weight 0.5 give
                    ' {Num, gem, shape, "5.2", "3.1", "0.5"}.
                    Select Case cboShape.SelectedIndex
                        Case 4
                            strSql = "insert into customerusb(stoneid,stonename,shape,maxdia,mindia,depth,weight) values(?,?,?,?,?,?,?)"
                            SqlValues = New Object() {Num, cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
                        Case 6
                            strSql = "insert into customerusb(stoneid,stonename,shape,diameter,depth,weight) values(?,?,?,?,?,?)"
                            SqlValues = New Object() {Num, cboGem.Text, cboShape.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
                    End Select
                Case 1
                    strSql = "insert into customerusb(stoneid,stonename,shape,length,width,depth,weight) values(?,?,?,?,?,?,?)"
                    SqlValues = New Object() {Num, Concat, cboSshape.Text, txtSdia.Text, txtSmin.Text, txtSdepth.Text, txtSweight.Text}
                    ' The same shape rules apply to the S-prefixed fields; in the index-6 case the
                    ' diameter comes from txtSmin.
                    Select Case cboSshape.SelectedIndex
                        Case 4
                            strSql = "insert into customerusb(stoneid,stonename,shape,maxdia,mindia,depth,weight) values(?,?,?,?,?,?,?)"
                            SqlValues = New Object() {Num, Concat, cboSshape.Text, txtSdia.Text, txtSmin.Text, txtSdepth.Text, txtSweight.Text}
                        Case 6
                            strSql = "insert into customerusb(stoneid,stonename,shape,diameter,depth,weight) values(?,?,?,?,?,?)"
                            SqlValues = New Object() {Num, Concat, cboSshape.Text, txtSmin.Text, txtSdepth.Text, txtSweight.Text}
                    End Select
            End Select

            Try
                ModuleConnect.Connectr()
                ds1.Tables.Clear()
                ' The insert runs as the adapter's SelectCommand. Fill executes that command text,
                ' so the row is written when Fill runs, even though no rows come back into ds1.
                da1 = New OleDbDataAdapter(strSql, ModuleConnect.ConnObjr)
                If SqlValues IsNot Nothing Then
                    For Each SqlValue As Object In SqlValues
                        ' Parameters are appended in array order. OleDb ignores the "?" names and
                        ' matches each value to a placeholder by position.
                        da1.SelectCommand.Parameters.AddWithValue("?", SqlValue)
                    Next
                End If
                ds1.Clear()
                da1.Fill(ds1, "Myquery")
                MessageBox.Show("Successfully recorded into report!", "Recorded", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Catch ex As Exception
                ' On failure two messages are shown, and then End terminates the whole
                ' application, so showReport is never reached.
                MessageBox.Show("Please contact your administrator! Something broke: " & ex.Message & ex.Source & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                MessageBox.Show("Message: " & ex.Message & " Source: " & ex.Source, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End
            End Try

            ' This is reached only after a successful insert. Any exception from showReport or the
            ' earlier validation is swallowed by the outer Catch without a message.
            showReport()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores the current raw reading as the zero point, because tmrReceive_Tick displays
    ''' ReceiveData - ReceiveDataOffset. For example, resetting at raw 250 makes a later raw 400
    ''' display 1, the separator, then 50.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ReceiveDataOffset = ReceiveData
        Catch ex As Exception
            MsgBox("Reset Fail.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Timer"
    ''' <summary>
    ''' Polls the device on every tick (40 ms as set in InitailHID). In the reply, bit 7 of the
    ''' second byte is the sign, its other 7 bits are the high part of the magnitude, and the first
    ''' byte is the low part.
    ''' </summary>
    Private Sub tmrReceive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReceive.Tick
        Dim correction_digit As Double
        Dim sign As Byte
        Dim SigMask As Byte
        Dim int_digit As Integer
        Dim tenth_digit As Integer
        Dim hundredth_digit As Integer

        Try
            ' These command bytes go into bytes 1 and 2 of the outgoing report, which
            ' ReadAndWriteToDevice builds from these shared fields.
            StartByte1 = &H32&
            StartByte2 = &H64&
            ' On the asynchronous input-report path, GetInputReportData fills the reply bytes
            ' later, so the decoding below may use bytes from an earlier exchange.
            ReadAndWriteToDevice()
            SigMask = &H80&
            ' Example: a second byte of &H81 and a first byte of &H2C give sign &H80 and magnitude
            ' 1 * 256 + 44 = 300, so ReceiveData becomes -300.
            sign = SigMask And ReceiveDataBuffer2
            SigMask = &H7F&
            ' Masking writes back into the shared ReceiveDataBuffer2, so bit 7 is cleared there
            ' too.
            ReceiveDataBuffer2 = SigMask And ReceiveDataBuffer2
            ReceiveData = ReceiveDataBuffer2 * &H100 + ReceiveDataBuffer1

            ' The sign is normalized to &HFF for negative and 0 for positive so it can be compared
            ' with PreviousSigned.
            If sign = &H80& Then
                sign = &HFF&
                ReceiveData = -ReceiveData
            Else
                sign = &H0&
            End If

            ' If the previous reading was negative and this one is positive, the value is negated.
            ' PreviousSigned then becomes 0, so only the first positive reading after a negative
            ' one is flipped; for example, raw +5 right after a negative reading shows as -0.05.
            If sign <> PreviousSigned And PreviousSigned = &HFF& Then
                ReceiveData = -ReceiveData
            End If

            PreviousSigned = sign

            ' Both values are in hundredths, and the offset is set by btnReset_Click.
            correction_digit = ReceiveData - ReceiveDataOffset

            ' Example: 1234 gives 12, 3 and 4, shown as "12.34"; -1234 gives -12, 3 and 4. Fix
            ' truncates toward zero, and both decimal digits come from the absolute value.
            int_digit = Fix(correction_digit / 100)
            tenth_digit = Int((Math.Abs(correction_digit) Mod 100) / 10)
            hundredth_digit = Int((Math.Abs(correction_digit) Mod 100) Mod 10)

            ' Readings above 3000 hundredths leave the label unchanged; there is no lower bound.
            If correction_digit > 3000 Then Exit Sub
            ' The explicit "-" is needed only when int_digit is 0, that is, readings from -99 to
            ' -1 hundredths, which would otherwise lose their sign; for example, -45 shows
            ' "-0.45".
            lblDisplay.Text = If(correction_digit < 0 And int_digit = 0, "-", "") & int_digit & decimalSeparator & tenth_digit & hundredth_digit
            lblDisplay.Show()

        Catch ex As Exception
            MsgBox("Receive Fail.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Downloads one byte per tick (10 ms as set in InitailHID). Each request carries the address
    ''' ReceiveCount + &amp;H10, and a valid reply echoes that address in its first byte, with the
    ''' data in its second byte.
    ''' </summary>
    Private Sub tmrDownload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDownload.Tick
        Dim OffsetAddress As Byte

        Try
            StartByte1 = &H50&
            ' OffsetAddress is a Byte, so the sum must not exceed 255. A larger ReceiveCount fails
            ' on conversion and ends in the Catch below.
            OffsetAddress = ReceiveCount + &H10&
            StartByte2 = OffsetAddress
            ReadAndWriteToDevice()

            ' A reply that doesn't echo the address leaves ReceiveCount unchanged, so the next
            ' tick asks for the same address again.
            If ReceiveDataBuffer1 = StartByte2 Then
                ErrorCount = 0
                ReceiveCount += 1
                ' ReceiveCount is incremented first, so StoneBuffer fills from index 1: the byte
                ' from address &H10 lands in StoneBuffer(1). GetStoneProperty relies on this
                ' 1-based layout.
                StoneBuffer(ReceiveCount) = ReceiveDataBuffer2
                ' Example: Maximum 100, TotalReceiveCount 120 and ReceiveCount 61 give 100 * 60 \
                ' 120 = 50.
                ProgressBarDownloading.Value = ProgressBarDownloading.Maximum * (ReceiveCount - 1) \ TotalReceiveCount
            Else
                ErrorCount += 1
            End If

            ' ErrorCount counts consecutive mismatches only, since any matching reply resets it to
            ' 0. The download stops when the count reaches 10.
            If ErrorCount = 10 Then
                ' This error path doesn't return, so the completion check below still runs in the
                ' same tick.
                lblConnectusb.Text = "Download Error!!"
                StopDownload(True)
            End If

            ' InsertFromDownload runs after GetStoneProperty, so it sees the stones already
            ' decoded from StoneBuffer.
            If ReceiveCount >= TotalReceiveCount Then
                Bn2.Enabled = True
                lblConnectusb.Text = "Download Complete"
                StopDownload(True)
                GetStoneProperty()

                InsertFromDownload()
            End If
            Exit Sub

        Catch ex As Exception
            MsgBox("Time for download Fail.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Initialize HID"
    ''' <summary>
    ''' Both timers are left disabled with their intervals set, so polling starts only when other
    ''' code enables them. Any exception here is swallowed silently.
    ''' </summary>
    Private Sub InitailHID()
        Try
            MyHID = New Hid

            tmrReceive.Enabled = False
            tmrReceive.Interval = 40

            tmrDownload.Enabled = False
            tmrDownload.Interval = 10

            ProgressBarDownloading.Hide()

            lblDisplay.Text = "0" & decimalSeparator & "00"
            lblDisplay.Show()

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Receives the device-change notifications that FindTheHID registered for this form's window
    ''' handle; WParam carries the event type. Only events whose device path matches
    ''' MyDevicePathName are acted on.
    ''' </summary>
    Friend Sub OnDeviceChange(ByVal m As Message)
        Try
            Select Case m.WParam.ToInt32

                Case DBT_DEVICEARRIVAL ' found the device
                    ' On arrival, only state 2 changes anything here; reconnection happens through
                    ' the next ReadAndWriteToDevice call.
                    If MyDeviceManagement.DeviceNameMatch(m, MyDevicePathName) Then
                        If ButtonClickState = 2 Then
                            cboEnter.Enabled = False
                            btnEnter.Enabled = False
                            btnReset.Enabled = False
                        End If
                    End If

                Case DBT_DEVICEREMOVECOMPLETE ' device removed
                    If MyDeviceManagement.DeviceNameMatch(m, MyDevicePathName) Then
                        StopConnect()
                        StopDownload(False)
                        cboEnter.Enabled = False
                        btnEnter.Enabled = False
                        btnReset.Enabled = False
                        ' Clearing this flag makes the next ReadAndWriteToDevice call FindTheHID
                        ' again.
                        MyDeviceDetected = False
                    End If
            End Select
        Catch ex As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Performs one request/reply exchange, finding the device first if none is known. Callers must
    ''' set StartByte1 and StartByte2 beforehand. If no device is found, connection and download are
    ''' stopped and the reply buffers keep their old values.
    ''' </summary>
    Private Sub ReadAndWriteToDevice()
        Try
            If Not MyDeviceDetected Then
                MyDeviceDetected = FindTheHID()
                If Not MyDeviceDetected Then
                    StopConnect()
                    StopDownload(False)
                End If
            End If
            If MyDeviceDetected Then
                EnableFields()
                ' chooseInOutReport selects input/output reports; otherwise feature reports carry
                ' the exchange.
                If chooseInOutReport Then
                    ExchangeInputAndOutputReports()
                Else
                    ExchangeFeatureReports()
                End If
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub
#End Region

#Region "Communication via Input or Output Report from HID Class"
    ''' <summary>
    ''' If either handle is invalid, connection and download are stopped before anything is sent.
    ''' </summary>
    Private Sub ExchangeInputAndOutputReports()
        Try
            Dim InputReportBuffer() As Byte
            Dim OutputReportBuffer() As Byte
            Dim AccessDenied As Boolean

            AccessDenied = False

            If (ReadHandle = INVALID_HANDLE_VALUE) Or (WriteHandle = INVALID_HANDLE_VALUE) Then
                StopConnect()
                StopDownload(False)
                lblConnectusb.Show()
                Exit Sub
            Else
                If MyHID.Capabilities.OutputReportByteLength > 0 Then
                    ' The buffer size comes from the device capabilities. Byte 0 is report ID 0
                    ' and the command starts at byte 1, so the report must be at least 2 bytes
                    ' long; StartByte2 is sent only when a third byte exists.
                    ReDim OutputReportBuffer(MyHID.Capabilities.OutputReportByteLength - 1)
                    OutputReportBuffer(0) = 0
                    OutputReportBuffer(1) = StartByte1
                    If UBound(OutputReportBuffer) > 1 Then OutputReportBuffer(2) = StartByte2

                    ' chooseCtrlTranfOnly selects control transfers for both the write and the
                    ' read.
                    If chooseCtrlTranfOnly Then
                        Dim MyOutputReportViaControlTransfer As New Hid.OutputReportViaControlTransfer
                        AccessDenied = MyOutputReportViaControlTransfer.Write(OutputReportBuffer, WriteHandle)
                    Else
                        Dim MyOutputReport As New Hid.OutputReport
                        AccessDenied = MyOutputReport.Write(OutputReportBuffer, WriteHandle)
                    End If

                    ' A True result from Write counts as success. False stops connection and
                    ' download but doesn't exit, so the read below is still attempted.
                    If Not AccessDenied Then
                        StopConnect()
                        StopDownload(False)
                        lblConnectusb.Show()
                    End If
                Else
                    StopConnect()
                    StopDownload(False)
                    lblConnectusb.Show()
                End If

                AccessDenied = False
                If MyHID.Capabilities.InputReportByteLength > 0 Then
                    ReDim InputReportBuffer(MyHID.Capabilities.InputReportByteLength - 1)
                    If chooseCtrlTranfOnly Then
                        Dim MyInputReportViaControlTransfer As New Hid.InputReportViaControlTransfer
                        ' This read is synchronous, so bytes 1 and 2 are copied as soon as its
                        ' flag comes back True.
                        MyInputReportViaControlTransfer.Read(ReadHandle, HIDHandle, WriteHandle, MyDeviceDetected, InputReportBuffer, AccessDenied)
                        If AccessDenied Then
                            ReceiveDataBuffer1 = InputReportBuffer(1)
                            ReceiveDataBuffer2 = InputReportBuffer(2)
                        Else
                            StopConnect()
                            StopDownload(False)
                            lblConnectusb.Show()
                            Exit Sub
                        End If
                    Else
                        Dim MyInputReport As New Hid.InputReport
                        Dim NewDelegate As New ReadInputReportDelegate(AddressOf MyInputReport.Read)
                        Dim IAR As IAsyncResult

                        ' This read runs on a thread-pool thread, and the method returns before
                        ' the reply arrives. The delegate is passed as the state so
                        ' GetInputReportData can call EndInvoke on it.
                        IAR = NewDelegate.BeginInvoke(ReadHandle, HIDHandle, WriteHandle, MyDeviceDetected, InputReportBuffer, AccessDenied, AddressOf GetInputReportData, NewDelegate)
                    End If
                Else
                    StopConnect()
                    StopDownload(False)
                    lblConnectusb.Show()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub

    Private Sub GetInputReportData(ByVal ar As IAsyncResult)
        Dim InputReportData As Boolean
        Try
            Dim NewDelegate As ReadInputReportDelegate = CType(ar.AsyncState, ReadInputReportDelegate)
            ' EndInvoke copies the ByRef results of Read back into MyDeviceDetected, the
            ' InputReportBuffer field and InputReportData. This callback runs on a thread-pool
            ' thread, not the UI thread, so the controls and timers are left to the UI thread.
            NewDelegate.EndInvoke(MyDeviceDetected, InputReportBuffer, InputReportData, ar)
            ' The shared reply bytes are updated only when the read completed and reported
            ' success; the timers pick them up on a later tick.
            If (ar.IsCompleted And InputReportData) Then
                ReceiveDataBuffer1 = InputReportBuffer(1)
                ReceiveDataBuffer2 = InputReportBuffer(2)
            Else
                ' The failure handling touches controls and timers, so it is posted to the form's
                ' thread with BeginInvoke.
                BeginInvoke(New MethodInvoker(Sub()
                                                  StopConnect()
                                                  StopDownload(False)
                                                  lblConnectusb.Show()
                                              End Sub))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Communication via Feature Report from HID Class"
    ''' <summary>
    ''' Runs the same exchange with feature reports. The outgoing report is written over HIDHandle
    ''' with report ID 0 in byte 0 and the command in bytes 1 and 2. The reply is taken from bytes 1
    ''' and 2 of the incoming feature report.
    ''' </summary>
    Private Sub ExchangeFeatureReports()
        Try
            Dim AccessDenied As Boolean

            If (MyHID.Capabilities.FeatureReportByteLength > 0) Then
                ReDim OutFeatureReportBuffer(MyHID.Capabilities.FeatureReportByteLength - 1)
                OutFeatureReportBuffer(0) = 0
                OutFeatureReportBuffer(1) = StartByte1
                If UBound(OutFeatureReportBuffer) > 1 Then OutFeatureReportBuffer(2) = StartByte2

                AccessDenied = myOutFeatureReport.Write(OutFeatureReportBuffer, HIDHandle)

                ' As with output reports, a False from Write stops connection and download, but
                ' the read still follows.
                If Not AccessDenied Then
                    StopConnect()
                    StopDownload(False)
                    lblConnectusb.Show()
                End If

                If MyHID.Capabilities.FeatureReportByteLength > 0 Then
                    ReDim InFeatureReportBuffer(MyHID.Capabilities.FeatureReportByteLength - 1)
                End If
                myInFeatureReport.Read(ReadHandle, HIDHandle, WriteHandle, MyDeviceDetected, InFeatureReportBuffer, AccessDenied)
                If AccessDenied Then
                    ReceiveDataBuffer1 = InFeatureReportBuffer(1)
                    ReceiveDataBuffer2 = InFeatureReportBuffer(2)
                Else
                    StopConnect()
                    StopDownload(False)
                    lblConnectusb.Show()
                    Exit Sub
                End If
            Else
                StopConnect()
                StopDownload(False)
                lblConnectusb.Show()
                Exit Sub
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub
#End Region

#Region "Find HID"
    ''' <summary>
    ''' Returns MyDeviceDetected. A matching device keeps its handle in HIDHandle and its path in
    ''' MyDevicePathName; handles of non-matching devices are closed.
    ''' </summary>
    Private Function FindTheHID() As Boolean
        Dim Security As FileIOApiDeclarations.SECURITY_ATTRIBUTES
        Try

            Dim DevicePathName(127) As String
            Dim MyProductID As Short
            Dim MyVendorID As Short
            Dim MyProductID2 As Short
            Dim MyVendorID2 As Short
            Dim NeedToClose As Boolean
            Dim Reg_As_DevNotify As Boolean
            Dim Result As Boolean
            Dim Find_Class_Guid As System.Guid
            Dim GuidString As String
            Dim i As Int32

            Find_Class_Guid = Guid.Empty
            NeedToClose = False
            MyDeviceDetected = False
            ' CInt(True) is -1, a nonzero value, so the handles are inheritable; nLength is the
            ' structure's size.
            Security.lpSecurityDescriptor = 0
            Security.bInheritHandle = CInt(True)
            Security.nLength = Len(Security)

            MyVendorID = &H1234
            MyProductID = 16
            MyVendorID2 = &H4D8
            ' MyProductID2 is written as a negative Short, which is the signed form of a 16-bit
            ' value above &H7FFF.
            MyProductID2 = -518

            HidApiDeclarations.HidD_GetHidGuid(Find_Class_Guid)
            GuidString = Find_Class_Guid.ToString
            ' FindDeviceFromGuid fills DevicePathName with HID-class interface paths, up to the
            ' array's 128 slots.
            Result = MyDeviceManagement.FindDeviceFromGuid(Find_Class_Guid, DevicePathName)
            If Result Then
                i = 0
                Do
                    ' looking for the device with a matching VID and PID
                    HIDHandle = CreateFile _
                        (DevicePathName(i), 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, Security, OPEN_EXISTING, 0, 0)
                    ' The probe opens with access 0, which allows reading attributes without read
                    ' or write rights.
                    If HIDHandle <> INVALID_HANDLE_VALUE Then
                        ' create handle success then start to check Vendor ID and Product ID
                        MyHID.DeviceAttributes.Size = Marshal.SizeOf(MyHID.DeviceAttributes)
                        Result = HidD_GetAttributes(HIDHandle, MyHID.DeviceAttributes)
                        If Result Then
                            ' Either ID pair is accepted. The matching handle stays open and is
                            ' later used for capabilities and feature reports.
                            If (MyHID.DeviceAttributes.VendorID = MyVendorID And MyHID.DeviceAttributes.ProductID = MyProductID) Or _
                               (MyHID.DeviceAttributes.VendorID = MyVendorID2 And MyHID.DeviceAttributes.ProductID = MyProductID2) Then
                                lblConnectusb.Show()
                                MyDeviceDetected = True
                                MyDevicePathName = DevicePathName(i)
                            Else
                                MyDeviceDetected = False
                                ' wrong device close and find next
                                Result = CloseHandle(HIDHandle)
                            End If
                        Else
                            MyDeviceDetected = False
                            Result = CloseHandle(HIDHandle)
                        End If
                    End If
                    ' The loop ends at the first match or after all 128 slots; a failed open just
                    ' moves on to the next path.
                    i = i + 1
                Loop Until (MyDeviceDetected = True) Or (i = UBound(DevicePathName) + 1)
            End If
            If MyDeviceDetected Then
                ' Registration ties this device to the form's window handle, so OnDeviceChange
                ' gets its arrival and removal events.
                Reg_As_DevNotify = MyDeviceManagement.RegisterForDeviceNotifications _
                (MyDevicePathName, Me.Handle, Find_Class_Guid, DeviceNotificationHandle)
                ' Capabilities are read even if registration failed, but the read and write
                ' handles are opened only when it succeeded.
                MyHID.Capabilities = MyHID.GetDeviceCapabilities(HIDHandle)
                If Reg_As_DevNotify Then
                    HIDUsage = MyHID.GetHIDUsage(MyHID.Capabilities)
                    ' The read handle uses overlapped I/O. If it can't be opened, ExclusiveAccess
                    ' is set and the connection is stopped.
                    ReadHandle = CreateFile _
                           (MyDevicePathName, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, Security, OPEN_EXISTING, _
                            FILE_FLAG_OVERLAPPED, 0)
                    If ReadHandle = INVALID_HANDLE_VALUE Then
                        ExclusiveAccess = True
                        StopConnect()
                        StopDownload(False)
                        lblConnectusb.Show()
                    Else
                        WriteHandle = CreateFile _
                (MyDevicePathName, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, Security, OPEN_EXISTING, 0, 0)
                        ' Flushing discards input reports queued before this connection.
                        MyHID.FlushQueue(ReadHandle)
                    End If
                End If
            Else
                StopConnect()
                StopDownload(False)
            End If
            ' The code after the Catch runs only when an exception was thrown, and the function
            ' then returns the default False.
            Return MyDeviceDetected
        Catch ex As Exception
        End Try

        If ButtonClickState = 2 Then
            gbUSB.Hide()
        Else
            gbUSB.Show()
        End If

    End Function

#End Region

#Region "convert code"
    ''' <summary>
    ''' Decodes 12 bytes per stone into Stone(1) through Stone(TotalStone). Within each record, byte
    ''' 1 is the id, byte 2 the name code and byte 3 the shape code. Bytes 4-5, 6-7 and 8-9 are
    ''' big-endian 16-bit measurements in hundredths, and bytes 10-12 are a big-endian 24-bit weight
    ''' in hundredths.
    ''' </summary>
    Private Sub GetStoneProperty()
        Try
            Dim StoneIndex As Integer

            For StoneIndex = 0 To TotalStone - 1
                ' Stone k (counting from 0) starts at StoneBuffer(k * 12 + 1); for example, the
                ' second stone uses bytes 13 to 24.
                Stone(StoneIndex + 1).ID = StoneBuffer(StoneIndex * 12 + 1)
                Stone(StoneIndex + 1).Name = GetStoneName(StoneBuffer(StoneIndex * 12 + 2))
                Stone(StoneIndex + 1).Shape = GetStoneShape(StoneBuffer(StoneIndex * 12 + 3))
                ' Every measurement is zeroed first, so fields the shape doesn't use stay 0.
                Stone(StoneIndex + 1).Diameter = 0
                Stone(StoneIndex + 1).MaxDiameter = 0
                Stone(StoneIndex + 1).MinDiameter = 0
                Stone(StoneIndex + 1).Length = 0
                Stone(StoneIndex + 1).Width = 0
                Stone(StoneIndex + 1).Depth = 0
                Stone(StoneIndex + 1).Weight = 0

                ' A Pearl gets only a diameter from bytes 4-5, whatever its shape code is.
                If Stone(StoneIndex + 1).Name = "Pearl" Then
                    ' Example: bytes &H01 and &H90 give 256 + 144 = 400, which is 4.00.
                    Stone(StoneIndex + 1).Diameter = (StoneBuffer(StoneIndex * 12 + 4) * &H100& + StoneBuffer(StoneIndex * 12 + 5)) / 100
                Else
                    ' Round reads two measurements and Oval reads three. Every other shape,
                    ' including "No shape", reads length, width and depth.
                    If Stone(StoneIndex + 1).Shape = "Round" Then
                        Stone(StoneIndex + 1).Diameter = (StoneBuffer(StoneIndex * 12 + 4) * &H100& + StoneBuffer(StoneIndex * 12 + 5)) / 100
                        Stone(StoneIndex + 1).Depth = (StoneBuffer(StoneIndex * 12 + 6) * &H100& + StoneBuffer(StoneIndex * 12 + 7)) / 100
                    ElseIf Stone(StoneIndex + 1).Shape = "Oval" Then
                        Stone(StoneIndex + 1).MaxDiameter = (StoneBuffer(StoneIndex * 12 + 4) * &H100& + StoneBuffer(StoneIndex * 12 + 5)) / 100
                        Stone(StoneIndex + 1).MinDiameter = (StoneBuffer(StoneIndex * 12 + 6) * &H100& + StoneBuffer(StoneIndex * 12 + 7)) / 100
                        Stone(StoneIndex + 1).Depth = (StoneBuffer(StoneIndex * 12 + 8) * &H100& + StoneBuffer(StoneIndex * 12 + 9)) / 100
                    Else
                        Stone(StoneIndex + 1).Length = (StoneBuffer(StoneIndex * 12 + 4) * &H100& + StoneBuffer(StoneIndex * 12 + 5)) / 100
                        Stone(StoneIndex + 1).Width = (StoneBuffer(StoneIndex * 12 + 6) * &H100& + StoneBuffer(StoneIndex * 12 + 7)) / 100
                        Stone(StoneIndex + 1).Depth = (StoneBuffer(StoneIndex * 12 + 8) * &H100& + StoneBuffer(StoneIndex * 12 + 9)) / 100
                    End If
                End If

                ' Example: bytes &H00, &H01 and &H2C give 256 + 44 = 300, a weight of 3.00.
                Stone(StoneIndex + 1).Weight = (StoneBuffer(StoneIndex * 12 + 10) * &H10000 + StoneBuffer(StoneIndex * 12 + 11) * &H100& + StoneBuffer(StoneIndex * 12 + 12)) / 100
            Next StoneIndex

        Catch ex As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Codes &amp;H0 to &amp;H49 have names, and any other code gives "No stone". Code &amp;H29
    ''' gives "Pearl", the name GetStoneProperty tests for.
    ''' </summary>
    Private Function GetStoneName(ByVal NameID As Integer) As String
        Try
            Dim sNameID As String

            sNameID = "No stone"

            Select Case NameID
                Case &H0&
                    sNameID = "Diamond"
                Case &H1&
                    sNameID = "Moissanite"
                Case &H2&
                    sNameID = "Albite feldspar"
                Case &H3&
                    sNameID = "Alexandrite"
                Case &H4&
                    sNameID = "Almandite garnet"
                Case &H5&
                    sNameID = "Amber"
                Case &H6&
                    sNameID = "Andalusite"
                Case &H7&
                    sNameID = "Andradite garnet"
                Case &H8&
                    sNameID = "Apatite"
                Case &H9&
                    sNameID = "Benitoite"
                Case &HA&
                    sNameID = "Beryl"
                Case &HB&
                    sNameID = "Brazilianite"
                Case &HC&
                    sNameID = "Calcite"
                Case &HD&
                    sNameID = "Chalcedony"
                Case &HE&
                    sNameID = "Coral"
                Case &HF&
                    sNameID = "Corundum"
                Case &H10&
                    sNameID = "Cubic zirconium oxide"
                Case &H11&
                    sNameID = "Danburite"
                Case &H12&
                    sNameID = "Diopside"
                Case &H13&
                    sNameID = "Dioptase"
                Case &H14&
                    sNameID = "Fluorite"
                Case &H15&
                    sNameID = "Glass"
                Case &H16&
                    sNameID = "G.G.G."
                Case &H17&
                    sNameID = "Hematite"
                Case &H18&
                    sNameID = "Idocrase"
                Case &H19&
                    sNameID = "Iolite"
                Case &H1A&
                    sNameID = "Ivory"
                Case &H1B&
                    sNameID = "Jadeite"
                Case &H1C&
                    sNameID = "Jet"
                Case &H1D&
                    sNameID = "Kornerupine"
                Case &H1E&
                    sNameID = "Kyanite"
                Case &H1F&
                    sNameID = "Labradorite feldspar"
                Case &H20&
                    sNameID = "Lapis lazuli"
                Case &H21&
                    sNameID = "Malachite"
                Case &H22&
                    sNameID = "Microcline"
                Case &H23&
                    sNameID = "Moldavite"
                Case &H24&
                    sNameID = "Nephrite"
                Case &H25&
                    sNameID = "Obsidian"
                Case &H26&
                    sNameID = "Oligoclase feld"
                Case &H27&
                    sNameID = "Opal"
                Case &H28&
                    sNameID = "Orthoclase"
                Case &H29&
                    sNameID = "Pearl"
                Case &H2A&
                    sNameID = "Peridot"
                Case &H2B&
                    sNameID = "Plastic"
                Case &H2C&
                    sNameID = "Pyrope garnet"
                Case &H2D&
                    sNameID = "Quartz"
                Case &H2E&
                    sNameID = "Rhodochrosite"
                Case &H2F&
                    sNameID = "Rhodolite garnet"
                Case &H30&
                    sNameID = "Rhodonite"
                Case &H31&
                    sNameID = "Sapphire"
                Case &H32&
                    sNameID = "Scapolite"
                Case &H33&
                    sNameID = "Serpentine"
                Case &H34&
                    sNameID = "Shell"
                Case &H35&
                    sNameID = "Sinhalite"
                Case &H36&
                    sNameID = "Sodalite"
                Case &H37&
                    sNameID = "Sopodumene"
                Case &H38&
                    sNameID = "Spessartite garnet"
                Case &H39&
                    sNameID = "Sphene"
                Case &H3A&
                    sNameID = "Spinel"
                Case &H3B&
                    sNameID = "Strontium titanate "
                Case &H3C&
                    sNameID = "Synthetic emerald"
                Case &H3D&
                    sNameID = "Synthetic rutile"
                Case &H3E&
                    sNameID = "Synthetic spinel"
                Case &H3F&
                    sNameID = "TL grossularite garnet"
                Case &H40&
                    sNameID = "Topaz"
                Case &H41&
                    sNameID = "Tourmaline"
                Case &H42&
                    sNameID = "TP grossularite garnet"
                Case &H43&
                    sNameID = "Turguoise"
                Case &H44&
                    sNameID = "Verdite"
                Case &H45&
                    sNameID = "Y.A.G."
                Case &H46&
                    sNameID = "Zircon [high]"
                Case &H47&
                    sNameID = "Zircon [low]"
                Case &H48&
                    sNameID = "Zircon [medium]"
                Case &H49&
                    sNameID = "Zoisite"
            End Select

            Return sNameID

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Codes &amp;H0 to &amp;H8 have names, and any other code gives "No shape". Codes 0 and 1 give
    ''' "Round" and "Oval", the two shapes GetStoneProperty handles separately.
    ''' </summary>
    Private Function GetStoneShape(ByVal ShapeID As Integer) As String
        Try
            Dim sShapeID As String

            sShapeID = "No shape"

            Select Case ShapeID
                Case &H0&
                    sShapeID = "Round"
                Case &H1&
                    sShapeID = "Oval"
                Case &H2&
                    sShapeID = "Emerald"
                Case &H3&
                    sShapeID = "Marquise"
                Case &H4&
                    sShapeID = "Heart"
                Case &H5&
                    sShapeID = "Pear"
                Case &H6&
                    sShapeID = "Cushion"
                Case &H7&
                    sShapeID = "Rectangular"
                Case &H8&
                    sShapeID = "Cabochon"
            End Select

            Return sShapeID
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

End Class
