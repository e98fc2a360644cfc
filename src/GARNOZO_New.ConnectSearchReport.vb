Option Compare Text

Imports System.Data.OleDb

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the form into its connected state: it enables the measuring, input and list
    ''' controls, starts the receive timer and runs one device exchange. Both StartDownload's end
    ''' and StopDownload can call it again, so every setting here must be safe to repeat.
    ''' </summary>
    Private Sub StartConnect()
        Try
            chooseInOutReport = True
            chooseCtrlTranfOnly = False
            ' Connect is disabled and Disconnect enabled together, so only one of the two can be
            ' pressed at a time. StopConnect reverses each of these settings.
            btnConnect.Enabled = False
            btnDisconnect.Enabled = True
            btnEnter.Enabled = True
            btnReset.Enabled = True
            ' While tmrReceive runs, StartDownload sees it as enabled. It then records
            ' DownloadInConnected as True, so the connection is restored after a download.
            tmrReceive.Enabled = True
            lblConnectusb.Text = "Connected"
            lblConnectusb.Show()
            btnActive.Show()
            btnInactive.Hide()
            ' Download stays unavailable in states 2 and 3 even while connected. In every other
            ' state it is enabled.
            If ButtonClickState = 2 Or ButtonClickState = 3 Then
                btnDownload.Enabled = False
            Else
                btnDownload.Enabled = True
            End If
            Me.btnClear.Enabled = True
            btnAdd.Enabled = True
            btnRemove.Enabled = True
            gbInput.Enabled = True
            Me.gbSG.Enabled = True
            Me.gbShape.Enabled = True
            Me.gbWE.Enabled = True

            ' The same two start bytes are set here and in StartDownload before
            ' ReadAndWriteToDevice. StartDownload also compares ReceiveDataBuffer1 with StartByte2
            ' to detect the begin code.
            StartByte1 = 80
            StartByte2 = 5

            ' Any exception from the exchange is swallowed by the empty Catch. The controls above
            ' stay in their connected state even when the device call fails.
            ReadAndWriteToDevice()

        Catch ex As Exception

        Finally

            ' Finally runs whether or not the exchange threw, so the USB group's visibility always
            ' follows ButtonClickState. State 2 hides it and every other state shows it.
            If ButtonClickState = 2 Then
                Me.gbUSB.Hide()

            Else
                Me.gbUSB.Show()

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Returns the form to its disconnected state. It disables device-driven controls, stops both
    ''' the receive and the download timer, and resets the reading shown in lblDisplay.
    ''' </summary>
    Private Sub StopConnect()

        Try
            btnConnect.Text = "Connect"
            Me.btnConnect.Enabled = True
            Me.btnDisconnect.Enabled = False
            Me.btnDownload.Enabled = False
            Me.btnEnter.Enabled = False
            Me.btnReset.Enabled = False
            ' The zero reading is built with the current separator, for example "0,00" when
            ' decimalSeparator is ",".
            lblDisplay.Text = "0" & decimalSeparator & "00"
            ' Both timers are stopped, so a download in progress also ends when the user
            ' disconnects.
            tmrReceive.Enabled = False
            tmrDownload.Enabled = False
            lblConnectusb.Text = "Disconnect"
            lblConnectusb.Show()

            btnActive.Hide()
            btnInactive.Show()
            btnAdd.Enabled = False
            btnRemove.Enabled = False
            gbInput.Enabled = False
            Me.gbSG.Enabled = False
            Me.btnCal.Enabled = False
            Me.gbShape.Enabled = False
            Me.gbWE.Enabled = False

            ' Clear stays usable only in state 2, where StartConnect also hides the USB group.
            If ButtonClickState = 2 Then
                Me.btnClear.Enabled = True
            Else
                Me.btnClear.Enabled = False

            End If


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Begins a download. It pauses the receive timer, sends an exchange, then polls for the begin
    ''' code. When the code arrives, it reads the stone count and hands the transfer to tmrDownload.
    ''' If no begin code shows up, it gives up through StopDownload.
    ''' </summary>
    Private Sub StartDownload()
        Try
            ' DownloadInConnected records whether live receiving was running. StopDownload(True)
            ' uses it to decide between calling StartConnect again and just re-enabling Connect.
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
            Dim LoopCount As Integer

            ' This first exchange happens before polling starts, so the loop's first check already
            ' has a reply to look at.
            ReadAndWriteToDevice()        ' Stopped Command

            ' Ten passes are made. Only the even passes 0, 2, 4, 6 and 8 send a new exchange, so
            ' there are six exchanges in all counting the one above. On odd passes the buffer from
            ' the previous exchange is tested again.
            For LoopCount = 0 To 9                 ' Search Begin code

                If LoopCount Mod 2 = 0 Then
                    ReadAndWriteToDevice()
                End If
                ' A reply counts as the begin code only when its first byte equals StartByte2,
                ' which is 5 here.
                If ReceiveDataBuffer1 = StartByte2 Then                    ' Searched Begin code
                    ' A second byte of &HFF means the device holds no stones. StopDownload(True)
                    ' then restores the connected state if downloading began while connected.
                    If ReceiveDataBuffer2 = &HFF Then
                        lblConnectusb.Text = "No stone !!"
                        lblConnectusb.Show()
                        StopDownload(True)

                    Else
                        ' Any other second byte is the stone count. For 3 stones the download
                        ' timer expects 3 * 12 = 36 receives, and the counters are reset so it
                        ' starts from zero.
                        TotalStone = ReceiveDataBuffer2
                        TotalReceiveCount = ReceiveDataBuffer2 * 12  '  Times 12 because one result value is using 4 bytes, we have one box is 48 bytes
                        ReceiveCount = 0
                        ErrorCount = 0
                        lblConnectusb.Hide()
                        ' From here the transfer continues in tmrDownload's handler. The progress
                        ' bar starts at 0 and Bn2 is disabled while rows arrive.
                        tmrDownload.Enabled = True
                        lblConnectusb.Text = "Downloading"
                        Bn2.Enabled = False
                        ProgressBarDownloading.Show()
                        ProgressBarDownloading.Value = 0
                    End If
                    ' Both begin-code branches leave here. The "Device not found" message below is
                    ' reached only when no reply in all ten passes carried the begin code.
                    Exit Sub
                End If
            Next
            lblConnectusb.Text = "Device not found !!"
            StopDownload(True)


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Ends a download by stopping tmrDownload. When ChkTmrConntect is True and live receiving was
    ''' running before the download, StartConnect brings the connected state back. Otherwise only
    ''' the Connect button is re-enabled.
    ''' </summary>
    Private Sub StopDownload(ChkTmrConntect As Boolean)
        Try
            tmrDownload.Enabled = False

            ' Passing False always skips the reconnect, even if the download began while
            ' connected.
            If DownloadInConnected And ChkTmrConntect Then
                StartConnect()
            Else
                btnConnect.Enabled = True
            End If

            ProgressBarDownloading.Hide()
            lblConnectusb.Show()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the stone list from the allstone table. An empty search box lists every stone.
    ''' Otherwise cboSearch picks the field: 0 matches names by prefix, and 1, 2 and 3 match an
    ''' S.G., R.I. or hardness value inside each stone's min–max range. Every branch binds the
    ''' result to the grid, cboName, the three detail boxes and the Bn navigator.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' The empty-search path also changes the layout. It hides the report, shape and estimate
        ' groups, shows the dictionary group and disables input groups before loading the full
        ' list.
        If txtSearch.Text = "" Then
            Me.gbBn2.Enabled = False
            Me.gbSG.Enabled = False
            Me.gbInput.Enabled = False
            Me.gbReport.Hide()
            Me.gbShape.Hide()
            Me.gbEst.Hide()
            Me.gbDic.Show()
            Connect()
            clearGrid()
            ' Removing the tables makes Fill create "MyQuery" afresh with this query's columns, so
            ' no rows or schema from an earlier search remain.
            ds.Tables.Clear()
            Me.dtgSQL.DataSource = Nothing
            ' Old bindings must be removed first. WinForms throws when a second binding is added
            ' to the same Text property of a control.
            txtSG.DataBindings.Clear()
            txtRI.DataBindings.Clear()
            txtHardness.DataBindings.Clear()
            cboName.DataBindings.Clear()
            Dim strSql As String
            Try
                strSql = "select StoneName, Sgrange, RI , HARDNESS from allstone order by stonename"
                da = New OleDbDataAdapter(strSql, ConnObj)
                ds.Clear()
                da.Fill(ds, "MyQuery")
                ' The table was filled as "MyQuery" but is read as "Myquery". DataTableCollection
                ' falls back to a case-insensitive name match when only one table fits, so both
                ' names find the same table.
                If ds.Tables("Myquery").Rows.Count <> 0 Then
                    Me.dtgSQL.DataSource = ds.Tables("Myquery")
                    With cboName
                        .DataSource = ds.Tables("Myquery")
                        .DisplayMember = "stonename"
                    End With
                    ' Each new Binding raises its Format event through the matching handler below,
                    ' which swaps "." for the local decimal separator before display.
                    SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                    RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                    HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                    txtSG.DataBindings.Add(SgBindings)
                    txtRI.DataBindings.Add(RiBindings)
                    txtHardness.DataBindings.Add(HardnessBindings)
                    ' bs wraps the same table the grid shows, so moving through Bn changes the
                    ' current row seen by the bound text boxes and cboName.
                    dt = ds.Tables("Myquery")
                    bs.DataSource = dt
                    Bn.BindingSource = bs
                Else
                    MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch xc As Exception
                MessageBox.Show(xc.ToString, "Error")
            End Try
            ' Column 1 is Sgrange, the second column of the select. Its header is renamed only
            ' when rows exist, because an empty result leaves the grid without columns.
            If ds.Tables("Myquery") IsNot Nothing AndAlso ds.Tables("Myquery").Rows.Count <> 0 Then
                With dtgSQL
                    .Columns(1).HeaderText = "S.G."
                End With
            End If
        Else
            clearGrid()
            txtSG.DataBindings.Clear()
            txtRI.DataBindings.Clear()
            txtHardness.DataBindings.Clear()
            ds.Tables.Clear()
            cboName.DataBindings.Clear()
            txtSearch.DataBindings.Clear()
            Me.dtgSQL.DataSource = Nothing
            ' Any other index, including -1 with nothing selected, runs no query. The grid and
            ' bindings stay cleared.
            Select Case cboSearch.SelectedIndex
                Case 0
                    Connect()
                    Try
                        Dim strSql As String
                        strSql = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where"
                        strSql = strSql & " StoneName LIKE ?"
                        da = New OleDbDataAdapter(strSql, ConnObj)
                        ' The "%" appended to the text makes this a prefix match. For example,
                        ' "ru" finds every name starting with those letters.
                        da.SelectCommand.Parameters.AddWithValue("?", txtSearch.Text & "%")
                        ds.Clear()
                        da.Fill(ds, "MyQuery")
                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            Me.dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                            RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                            HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                            txtSG.DataBindings.Add(SgBindings)
                            txtRI.DataBindings.Add(RiBindings)
                            txtHardness.DataBindings.Add(HardnessBindings)
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            txtSearch.Clear()
                        End If
                    Catch xc As Exception
                        MessageBox.Show(xc.ToString, "Error")
                    End Try

                Case 1
                    Connect()
                    Try
                        Dim strSql As String
                        Dim pp As String = ""

                        ' Group marks of the other kind are removed first, then the local
                        ' separator becomes "." for Val. For example, "2,65" with separator ","
                        ' becomes "2.65" and gives 2.65. If decimalSeparator is neither "," nor
                        ' ".", pp stays empty and Val returns 0.
                        If decimalSeparator = "," Then
                            pp = txtSearch.Text.Replace(".", "")
                        End If
                        If decimalSeparator = "." Then
                            pp = txtSearch.Text.Replace(",", "")
                        End If
                        ' Val reads digits up to the first character it cannot use. "2.6x" gives
                        ' 2.6, and text with no leading number gives 0.
                        Dim searchValue As Double = Val(pp.Replace(decimalSeparator, "."))
                        ' AND binds tighter than OR, so a row matches when the value lies strictly
                        ' inside (sgmin, sgmax) or equals either end. For example, 2.65 matches a
                        ' stone with range 2.60–2.70.
                        strSql = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where sgmin <?"
                        strSql = strSql & " and sgmax>?"
                        strSql = strSql & " or sgmin=?"
                        strSql = strSql & " or sgmax=?" & " order by stonename"
                        da = New OleDbDataAdapter(strSql, ConnObj)
                        ' OleDb placeholders are positional, so the same value must be added once
                        ' for each of the four "?" marks.
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next
                        ds.Clear()
                        da.Fill(ds, "MyQuery")
                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            Me.dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With

                            SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                            RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                            HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                            txtSG.DataBindings.Add(SgBindings)
                            txtRI.DataBindings.Add(RiBindings)
                            txtHardness.DataBindings.Add(HardnessBindings)
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            txtSearch.Clear()
                        End If
                    Catch xc As Exception
                        MessageBox.Show(xc.ToString, "Error")
                    End Try

                Case 2
                    Connect()
                    Try
                        Dim strSql As String
                        Dim pp As String = ""

                        If decimalSeparator = "," Then
                            pp = txtSearch.Text.Replace(".", "")
                        End If
                        If decimalSeparator = "." Then
                            pp = txtSearch.Text.Replace(",", "")
                        End If
                        Dim searchValue As Double = Val(pp.Replace(decimalSeparator, "."))
                        ' Same range test as the S.G. case, applied to the rimin and rimax
                        ' columns.
                        strSql = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where rimin <?"
                        strSql = strSql & " and rimax>?"
                        strSql = strSql & " or rimin=?"
                        strSql = strSql & " or rimax=?" & " order by stonename"
                        da = New OleDbDataAdapter(strSql, ConnObj)
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next
                        ds.Clear()
                        da.Fill(ds, "MyQuery")
                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            Me.dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                            RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                            HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                            txtSG.DataBindings.Add(SgBindings)
                            txtRI.DataBindings.Add(RiBindings)
                            txtHardness.DataBindings.Add(HardnessBindings)
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            txtSearch.Clear()
                        End If
                    Catch xc As Exception
                        MessageBox.Show(xc.ToString, "Error")
                    End Try

                Case 3
                    Connect()
                    Try
                        Dim strSql As String
                        Dim pp As String = ""

                        If decimalSeparator = "," Then
                            pp = txtSearch.Text.Replace(".", "")
                        End If
                        If decimalSeparator = "." Then
                            pp = txtSearch.Text.Replace(",", "")
                        End If
                        Dim searchValue As Double = Val(pp.Replace(decimalSeparator, "."))
                        ' Same range test again, on the hardness columns hmin and hmax.
                        strSql = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where hmin <?"
                        strSql = strSql & " and hmax>?"
                        strSql = strSql & " or hmin=?"
                        strSql = strSql & " or hmax=?" & " order by stonename"
                        da = New OleDbDataAdapter(strSql, ConnObj)
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next
                        ds.Clear()
                        da.Fill(ds, "MyQuery")
                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            Me.dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                            RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                            HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                            txtSG.DataBindings.Add(SgBindings)
                            txtRI.DataBindings.Add(RiBindings)
                            txtHardness.DataBindings.Add(HardnessBindings)
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs

                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            txtSearch.Clear()
                        End If
                    Catch xc As Exception
                        MessageBox.Show(xc.ToString, "Error")
                    End Try
            End Select
            ' Renamed only when the selected search returned rows. On an empty result the grid has
            ' no column to rename.
            If ds.Tables("Myquery") IsNot Nothing AndAlso ds.Tables("Myquery").Rows.Count <> 0 Then
                dtgSQL.Columns(1).HeaderText = "S.G."
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs when a bound value is pushed into txtSG. A "2.65" from the table shows as "2,65" when
    ''' the separator is ",". A DBNull value's ToString is empty, so a null cell shows blank.
    ''' </summary>
    Private Sub SgBindings_Format(ByVal sender As Object, ByVal e As ConvertEventArgs) Handles SgBindings.Format


        e.Value = e.Value.ToString.Replace(".", decimalSeparator)

    End Sub

    Private Sub RiBindings_Format(ByVal sender As Object, ByVal e As ConvertEventArgs) Handles RiBindings.Format
        e.Value = e.Value.ToString.Replace(".", decimalSeparator)
    End Sub

    Private Sub HardnessBindings_Format(ByVal sender As Object, ByVal e As ConvertEventArgs) Handles HardnessBindings.Format
        e.Value = e.Value.ToString.Replace(".", decimalSeparator)
    End Sub

    ''' <summary>
    ''' Empties the rows of the "Myquery" table but keeps the table itself. It then re-points bs and
    ''' Bn at that table, or at Nothing if it does not exist yet, and removes the grid source and
    ''' most control bindings. The callers clear txtHardness's bindings separately.
    ''' </summary>
    Private Sub clearGrid()
        ' On the first search no "Myquery" table exists yet, so the row clear is skipped and dt
        ' becomes Nothing.
        If ds.Tables("Myquery") IsNot Nothing Then ds.Tables("Myquery").Clear()
        dt = ds.Tables("Myquery")
        bs.DataSource = dt
        Me.Bn.BindingSource = bs
        dtgSQL.DataSource = Nothing
        cboName.DataBindings.Clear()
        txtSG.DataBindings.Clear()
        txtRI.DataBindings.Clear()
        lblHardness.DataBindings.Clear()
        txtSearch.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Copies the current reading in lblDisplay into the dimension box named by cboEnter. Which set
    ''' of boxes is filled depends on ButtonClickState.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click

        ' With Option Compare Text, the string cases below match without regard to case. States 0
        ' and 3 fill the same boxes. State 1 fills the S-prefixed boxes. Any other state does
        ' nothing.
        Select Case ButtonClickState
            Case 0
                Select Case cboEnter.Text
                    Case "Length"
                        If txtLength.Enabled Then
                            txtLength.Text = lblDisplay.Text
                        End If

                    Case "Width"
                        txtwidth.Text = lblDisplay.Text
                    Case "Depth"
                        txtDepth.Text = lblDisplay.Text
                    Case "Min.Dia."
                        txtwidth.Text = lblDisplay.Text
                    Case "Max.Dia."
                        If txtLength.Enabled Then
                            txtLength.Text = lblDisplay.Text
                        End If

                    Case "Diameter"
                        txtwidth.Text = lblDisplay.Text
                End Select

            Case 1
                Select Case cboEnter.Text
                    Case "Length"
                        txtSdia.Text = lblDisplay.Text
                    Case "Diameter"
                        txtSmin.Text = lblDisplay.Text
                    Case "Depth"
                        txtSdepth.Text = lblDisplay.Text
                    Case "Max.Dia."
                        txtSdia.Text = lblDisplay.Text
                    Case "Width"
                        txtSmin.Text = lblDisplay.Text
                    Case "Min.Dia."
                        If txtSmin.Enabled Then
                            txtSmin.Text = lblDisplay.Text
                        End If

                End Select

            ' Length and Max.Dia. are written only while txtLength is enabled. Width, Min.Dia. and
            ' Diameter all share txtwidth.
            Case 3
                Select Case cboEnter.Text
                    Case "Length"
                        If txtLength.Enabled Then
                            txtLength.Text = lblDisplay.Text
                        End If
                    Case "Width"
                        txtwidth.Text = lblDisplay.Text
                    Case "Depth"
                        txtDepth.Text = lblDisplay.Text
                    Case "Min.Dia."
                        txtwidth.Text = lblDisplay.Text
                    Case "Max.Dia."
                        If txtLength.Enabled Then
                            txtLength.Text = lblDisplay.Text
                        End If

                    Case "Diameter"
                        txtwidth.Text = lblDisplay.Text
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Reloads every customerusb row through the ConnObjr connection into ds1's "MyQuery" table and
    ''' binds it to grdprint, cboBn2 (showing stoneid) and the Bn2 navigator through bs1.
    ''' </summary>
    Private Sub showReport()
        cboBn2.DataBindings.Clear()
        Connectr()
        Dim strSql As String
        strSql = "select stoneid,stonename,shape,length,width,diameter,maxdia,mindia,depth,weight from customerusb"
        Try

            da1 = New OleDbDataAdapter(strSql, ConnObjr)
            ' Rows are cleared but the table stays. Fill then refills the existing table, so rows
            ' from the previous load are not doubled.
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")
            ' With zero rows nothing is rebound, so grdprint keeps whatever it showed before.
            If ds1.Tables("Myquery").Rows.Count <> 0 Then

                Me.grdprint.DataSource = ds1.Tables("Myquery")
                With cboBn2
                    .DataSource = ds1.Tables("Myquery")
                    .DisplayMember = "stoneid"
                End With
                dt1 = ds1.Tables("Myquery")
                bs1.DataSource = dt1
                Bn2.BindingSource = bs1
            End If
        Catch xc As Exception
            MessageBox.Show(xc.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same load as showReport, but it reads through ConnectO and the ConnObjo connection.
    ''' </summary>
    Private Sub showOthernew()
        cboBn2.DataBindings.Clear()
        ConnectO()

        Dim strSql As String
        strSql = "select stoneid,stonename,shape,length,width,diameter,maxdia,mindia,depth,weight from customerusb"
        Try

            da1 = New OleDbDataAdapter(strSql, ConnObjo)
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")
            If ds1.Tables("Myquery").Rows.Count <> 0 Then

                Me.grdprint.DataSource = ds1.Tables("Myquery")
                With cboBn2
                    .DataSource = ds1.Tables("Myquery")
                    .DisplayMember = "stoneid"
                End With
                dt1 = ds1.Tables("Myquery")
                bs1.DataSource = dt1
                Bn2.BindingSource = bs1
            End If
        Catch xc As Exception
            MessageBox.Show(xc.ToString, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Imports an Excel workbook from the Opfiles path. It reads every row of the sheet the schema
    ''' lists first, inserts each row into customerusb with sequential ids starting at 1, sets Num
    ''' to the row count and then refreshes the report through showReport.
    ''' </summary>
    Private Sub ReportOther()
        Dim m As Integer = 0
        Dim conn As OleDbConnection = Nothing
        cboBn2.DataBindings.Clear()

        Try ' read all Sheet Name then  read sheet name

            ' connection string dosen't use sheet name ( it read like ODBC)
            Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" &
                                         Opfiles & "; Extended Properties='Excel 8.0;HDR=Yes'"

            conn = New OleDbConnection(connectionString)

            ' The connection is new, so it is always closed here and gets opened.
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            ' Get the table of schema to take the sheet name inside the table
            Dim dtSchemaTable As DataTable = conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

            ' take the first row in the sheet name

            Dim SheetName As String = dtSchemaTable.Rows(0)("TABLE_NAME").ToString()

            ' Select all data from excel file


            Console.WriteLine("SheetName {0}", SheetName)
            ' The sheet name is placed in square brackets, so it is used as it comes from the
            ' schema, including its trailing "$".
            Dim sqlQuery As String = "SELECT * From [" + SheetName + "]"

            Dim comand As New OleDbCommand(sqlQuery, conn)

            ' Adapter to populate the data table
            da1 = New OleDbDataAdapter(comand)
            ' read all data in the data table
            ds1.Tables.Clear()
            ' Removing the tables first makes Fill build "Myquery" with the sheet's own columns.
            ds1.Clear()
            da1.Fill(ds1, "Myquery")

            ' The workbook connection is closed before the inserts. They go through ConnObjr, not
            ' conn.
            conn.Close()
            If ds1.Tables("Myquery").Rows.Count <> 0 Then
                ' Num takes the imported row count, so btnAdd's Num += 1 continues the numbering.
                ' For example, after 5 imported rows the next added stone gets id 6.
                Num = ds1.Tables("Myquery").Rows.Count
                dt1 = ds1.Tables("Myquery")
                ' Clearing ds1 detaches the sheet table, but dt1 still holds it with its rows. The
                ' loop reads dt1 while ds1 is reused for the inserts.
                ds1.Tables.Clear()
                ds1.Clear()
                For Each dr As DataRow In dt1.Rows
                    m = m + 1
                    Console.WriteLine("Processing Detail {0}", dr.ItemArray(3))
                    'insert to sql
                    Dim strsql As String = "insert into customerusb(stoneid,stonename,shape,length,width,diameter,maxdia,mindia,depth,weight) values("
                    ' The sheet's own first column is not inserted. The counter m replaces it as
                    ' stoneid, giving 1, 2, 3 in row order.
                    strsql = strsql & m & ","
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?,"
                    strsql = strsql & "?)"

                    da1 = New OleDbDataAdapter(strsql, ConnObjr)
                    ' Sheet columns 1 to 9 fill the nine placeholders in the order of the column
                    ' list. A sheet with fewer than ten columns makes ItemArray throw, and the
                    ' Catch below reports it.
                    For column As Integer = 1 To 9
                        da1.SelectCommand.Parameters.AddWithValue("?", dr.ItemArray(column).ToString)
                    Next
                    ' Fill executes the insert as the adapter's SelectCommand. The statement
                    ' returns no result set, so no rows are added to ds1.
                    da1.Fill(ds1, "Myquery")
                Next
                ' Called only when the sheet had rows. An empty sheet inserts nothing and leaves
                ' the report as it was.
                showReport()

            End If

        Catch ex As Exception
            ' A failure after conn was created still closes it. Rows inserted before the failure
            ' stay in customerusb.
            If conn IsNot Nothing Then conn.Close()
            MessageBox.Show(ex.ToString, "Error")
        End Try
    End Sub


End Class
