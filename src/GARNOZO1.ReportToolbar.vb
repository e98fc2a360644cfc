' Runs the report toolbar and nearby controls of the gauge form. It adds a measured stone as a row
' in the customerusb table, deletes a row and renumbers the rows after it, opens an .mdb report
' file, bulk-inserts downloaded stones, and polls for the USB device to enable or disable the
' form. The handlers share the fields Num, Num1, Check, ds1/da1 and the two report connections.
' Check picks ConnObjr (0) or ConnObjo (1), while Num and Num1 track the last stoneid and the row
' count. Option Compare Text makes every string comparison here case-insensitive, such as the
' "Diamond" and "Name" checks.
Option Compare Text

Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Math

Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks that the size and USD boxes are filled for the chosen shape, builds an INSERT for
    ''' customerusb, and runs it on the connection picked by Check. It then refreshes the report and
    ''' sets the navigator and delete-button state. A SelectedIndex outside 0 to 8, such as -1 when
    ''' no shape is chosen, skips the check altogether and still inserts.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim sql As String
        Select Case cboShape.SelectedIndex
            Case 0
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 1
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 2
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 3
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 4
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 5
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 6
                ' Shape indices 6 and 7 do not require txtSize1, while 0 to 5 and 8 require all
                ' four boxes.
                If (txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 7
                If (txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 8
                If (txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "") Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
        End Select
        ' Both counters go up before the SQL is built, so the new row's stoneid is the incremented
        ' Num. For example, with Num = 3 the inserted row gets stoneid 4.
        Num1 += 1
        Num += 1
        ' The default statement writes the length and width columns from txtLength, txtwidth,
        ' txtDepth and txtCweight, not from the txtSize boxes checked above. Each quote is doubled
        ' so a value with an apostrophe stays inside its SQL literal.
        sql = "insert into customerusb(stoneid,stonename,shape,length,width,depth,weight) values("
        sql = sql & Num & ","
        sql = sql & "'" & Replace(cboGem.Text, "'", "''") & "',"
        sql = sql & "'" & Replace(cboShape.Text, "'", "''") & "',"
        sql = sql & "'" & Replace(txtLength.Text, "'", "''") & "',"
        sql = sql & "'" & Replace(txtwidth.Text, "'", "''") & "',"
        sql = sql & "'" & Replace(txtDepth.Text, "'", "''") & "',"
        sql = sql & "'" & Replace(txtCweight.Text, "'", "''") & "')"
        ' Only indices 4 and 6 replace the default statement. Index 4 sends the same boxes to
        ' maxdia and mindia. Index 6 sends txtwidth to diameter and leaves out length. Every other
        ' index keeps the length/width form.
        Select Case cboShape.SelectedIndex
            Case 4
                sql = "insert into customerusb(stoneid,stonename,shape,maxdia,mindia,depth,weight) values("
                sql = sql & Num & ","
                sql = sql & "'" & Replace(cboGem.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(cboShape.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtLength.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtwidth.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtDepth.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtCweight.Text, "'", "''") & "')"
            Case 6
                sql = "insert into customerusb(stoneid,stonename,shape,diameter,depth,weight) values("
                sql = sql & Num & ","
                sql = sql & "'" & Replace(cboGem.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(cboShape.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtwidth.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtDepth.Text, "'", "''") & "',"
                sql = sql & "'" & Replace(txtCweight.Text, "'", "''") & "')"
        End Select

        ' Check 0 inserts through Connectr/ConnObjr and redraws with showReport, and Check 1 uses
        ' ConnectO/ConnObjo with showOthernew. Any other value runs no insert, though the counters
        ' have already moved. The INSERT is run through the adapter's Fill, which executes the
        ' statement. A failure shows the message, and End then stops the whole application.
        Select Case Check
            Case 0
                Try
                    Call Connectr()
                    ' Clearing the tables first keeps the report data set from holding tables left
                    ' over from the previous query.
                    ds1.Tables.Clear()
                    da1 = New OleDbDataAdapter(sql, ConnObjr)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator !" & vbNewLine & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                showReport()
            Case 1
                Try
                    Call ConnectO()
                    ds1.Tables.Clear()
                    da1 = New OleDbDataAdapter(sql, ConnObjo)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator !" & vbNewLine & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                showOthernew()
        End Select
        If cboGo.SelectedIndex = 0 Then
            With Bn2
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
            End With
        End If
        ' The delete button turns on only when at least one row has been added and cboGo is at
        ' index 3.
        If Num1 <> 0 Then
            If cboGo.SelectedIndex = 3 Then
                ToolStripButton2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row whose stoneid is typed or chosen in cboBn2. It then moves every higher
    ''' stoneid down by one, so the ids stay numbered from 1 to the new row count.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' With no id given, nothing is deleted and the counters stay as they are.
        If (cboBn2.Text = "") Then
            Exit Sub
        Else

        End If
        Dim sql1, sql2 As String
        Dim I As Integer

        Select Case Check
            Case 0
                ' DeleteId must hold a numeric stoneid, because it is put into the SQL unquoted and
                ' used as the loop start.
                DeleteId = cboBn2.Text
                Try
                    sql2 = "delete from customerusb where stoneid=" & DeleteId
                    da1 = New OleDbDataAdapter(sql2, ConnObjr)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")
                    ' The renumbering runs in rising order, so each UPDATE moves one id into the
                    ' gap just freed. For example, with Num1 = 5 and a delete of 2, the updates
                    ' run 3→2, 4→3 and 5→4, leaving ids 1 to 4.
                    For I = DeleteId To Num1 - 1
                        sql1 = "update customerusb set stoneid=" & I
                        sql1 = sql1 & " where stoneid=" & (I + 1)
                        da1 = New OleDbDataAdapter(sql1, ConnObjr)
                        ds1.Clear()
                        da1.Fill(ds1, "Myquery")
                    Next I
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator !" & vbNewLine & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                showReport()
            Case 1
                ' Same steps as case 0, but against ConnObjo and redrawn with showOthernew.
                DeleteId = cboBn2.Text
                Try
                    sql2 = "delete from customerusb where stoneid=" & DeleteId
                    da1 = New OleDbDataAdapter(sql2, ConnObjo)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")
                    For I = DeleteId To Num1 - 1
                        sql1 = "update customerusb set stoneid=" & I
                        sql1 = sql1 & " where stoneid=" & (I + 1)
                        da1 = New OleDbDataAdapter(sql1, ConnObjo)
                        ds1.Clear()
                        da1.Fill(ds1, "Myquery")
                    Next I
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator !" & vbNewLine & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                showOthernew()
        End Select
        ' The counters go down after the Select whatever Check holds. When Num1 reaches 0 the
        ' delete button is disabled until the next add.
        Num -= 1
        Num1 -= 1
        If Num1 = 0 Then
            ToolStripButton2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' First resets the form through NewToolStripButton1_Click, then asks for an .mdb file. It
    ''' refuses the files held in Opfilescustomer and Opfilesgemstone and enables the toolbar. It
    ''' sets Check = 1, so later adds and deletes go to ConnObjo, then loads the report.
    ''' </summary>
    Private Sub OpenToolStripButton1_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton1.Click
        NewToolStripButton1_Click(sender, e)
        OpenFileDialog1.Filter = "*.mdb|*.mdb"
        OpenFileDialog1.ShowDialog()
        Opfiles = OpenFileDialog1.FileName
        ' Leaves when FileName is still the literal "OpenFileDialog1". By that point Opfiles
        ' already holds that literal.
        If OpenFileDialog1.FileName = "OpenFileDialog1" Then Exit Sub
        Opfiles = OpenFileDialog1.FileName
        ' The path comparison ignores case because of Option Compare Text.
        If OpenFileDialog1.FileName = Opfilescustomer Or OpenFileDialog1.FileName = Opfilesgemstone Then
            MessageBox.Show("Unable to open in this file", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ToolStripButton1.Enabled = True
        ToolStripButton2.Enabled = True
        SaveToolStripButton1.Enabled = True
        PrintToolStripButton1.Enabled = True
        Check = 1
        ReportOther()
        ReportOther()
        ' setGridreport indexes columns 0 to 9, so the report loaded just above must give grdprint
        ' at least ten columns.
        setGridreport()
    End Sub

    ''' <summary>
    ''' Typing or clicking in the gem box opens its list straight away.
    ''' </summary>
    Private Sub cboGem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboGem.KeyPress
        cboGem.DroppedDown = True
    End Sub

    Private Sub cboGem_MouseClick(sender As Object, e As MouseEventArgs) Handles cboGem.MouseClick
        cboGem.DroppedDown = True
    End Sub

    ''' <summary>
    ''' On a gem choice, Diamond and Moissanite force shape index 6, the diameter-only insert form.
    ''' The method then clears the size boxes and reads that stone's SgAverage from the allstone
    ''' table over ConnObj. The value is bound to txtSGAVGA and copied into SGAV. Any error is
    ''' swallowed, and SGAV keeps its earlier value.
    ''' </summary>
    Private Sub cboGem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGem.SelectedIndexChanged
        Try
            cboGem.SelectionStart = cboGem.DropDownHeight
            If cboGem.Text = "Diamond" Then cboShape.SelectedIndex = 6
            If cboGem.Text = "Moissanite" Then cboShape.SelectedIndex = 6
            Cleartxtsize()
            ' Existing bindings are removed first, because adding a second binding for the same
            ' Text property throws an ArgumentException.
            txtSGAVGA.DataBindings.Clear()
            Dim sql = "select SgAverage from allstone where stonename='" & Replace(cboGem.Text, "'", "''") & "'"
            Call Connect()
            da = New OleDbDataAdapter(sql, ConnObj)
            ds.Clear()
            da.Fill(ds, "MyQuery")
            txtSGAVGA.DataBindings.Add("text", ds.Tables("Myquery"), "SgAverage")
            SGAV = txtSGAVGA.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the same thirteen boxes as Cleartxtsize. A change to one list should be made in both.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtCprice.Clear()
        txtCweight.Clear()
        txtLength.Clear()
        txtwidth.Clear()
        txtDepth.Clear()
        txtUsd.Clear()
        txtSweight.Clear()
        txtSdia.Clear()
        txtSmin.Clear()
        txtSdepth.Clear()
        txtSize1.Clear()
        txtSize2.Clear()
        txtSize3.Clear()
    End Sub

    ''' <summary>
    ''' Sets headers and widths by position in the column order stoneid, stonename, shape, length,
    ''' width, diameter, maxdia, mindia, depth, weight. This matches the column list used by
    ''' InsertFromDownload.
    ''' </summary>
    Private Sub setGridreport()
        With grdprint
            .Columns(0).HeaderText = "StoneID"
            .Columns(0).Width = 70
            .Columns(1).HeaderText = "StoneName"
            .Columns(1).Width = 120
            .Columns(2).HeaderText = "Shape"
            .Columns(2).Width = 120
            .Columns(3).HeaderText = "Length(mm.)"
            .Columns(3).Width = 100
            .Columns(4).HeaderText = "Width(mm.)"
            .Columns(4).Width = 90
            .Columns(5).HeaderText = "Diameter(mm.)"
            .Columns(5).Width = 110
            .Columns(6).HeaderText = "MaxDia(mm.)"
            .Columns(6).Width = 100
            .Columns(7).HeaderText = "MinDia(mm.)"
            .Columns(7).Width = 100
            .Columns(8).HeaderText = "Depth(mm.)"
            .Columns(8).Width = 90
            .Columns(9).HeaderText = "Weight(ct.)"
            .Columns(9).Width = 90
        End With
    End Sub
    ''' <summary>
    ''' Called when the gem changes, so sizes typed for the previous stone are not carried over.
    ''' </summary>
    Private Sub Cleartxtsize()
        txtCprice.Clear()
        txtCweight.Clear()
        txtLength.Clear()
        txtwidth.Clear()
        txtDepth.Clear()
        txtUsd.Clear()
        txtSweight.Clear()
        txtSdia.Clear()
        txtSmin.Clear()
        txtSdepth.Clear()
        txtSize1.Clear()
        txtSize2.Clear()
        txtSize3.Clear()
    End Sub

    ''' <summary>
    ''' Enter in cboEnter acts like clicking btnEnter. The KeyEventArgs is passed on as plain
    ''' EventArgs.
    ''' </summary>
    Private Sub cboEnter_KeyDown(sender As Object, e As KeyEventArgs) Handles cboEnter.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter_Click(sender, e)
        End If
    End Sub

    Private Sub cboName_KeyPress(sender As Object, e As KeyPressEventArgs)
        cboName.DroppedDown = True
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' This handler and the KeyDown handlers below it make Enter on a focused button run that
    ''' button's click handler.
    ''' </summary>
    Private Sub btnConnect_KeyDown(sender As Object, e As KeyEventArgs) Handles btnConnect.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnConnect_Click(sender, e)
        End If
    End Sub

    Private Sub btnDownload_KeyDown(sender As Object, e As KeyEventArgs) Handles btnDownload.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnDownload_Click(sender, e)
        End If
    End Sub

    Private Sub btnEnter_KeyDown(sender As Object, e As KeyEventArgs) Handles btnEnter.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter_Click(sender, e)
        End If
    End Sub

    Private Sub btnCal_KeyDown(sender As Object, e As KeyEventArgs) Handles btnCal.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCal_Click(sender, e)
        End If
    End Sub

    Private Sub btnClear_KeyDown(sender As Object, e As KeyEventArgs) Handles btnClear.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnClear_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Copies TotalStone downloaded entries from Stone, starting at index 1, into customerusb
    ''' through Connectr. Each entry's loop index becomes its stoneid. It then redraws the report
    ''' and resets Num and Num1 to the row count.
    ''' </summary>
    Private Sub InsertFromDownload()
        Dim Name, Shape, Length, Width, Diameter, Maxdiameter, Mindiameter, Depth, Weight As String
        Dim sql As String
        ' The shared field Num is the loop counter, so after the loop it is one past TotalStone.
        For Num = 1 To TotalStone
            Name = Stone(Num).Name
            Shape = Stone(Num).Shape
            Length = Stone(Num).Length
            Width = Stone(Num).Width
            Diameter = Stone(Num).Diameter
            Maxdiameter = Stone(Num).MaxDiameter
            Mindiameter = Stone(Num).MinDiameter
            Depth = Stone(Num).Depth
            Weight = Stone(Num).Weight
            ' A field holding "0" is stored as an empty string instead.
            If Name = "0" Then Name = ""
            If Shape = "0" Then Shape = ""
            If Length = "0" Then Length = ""
            If Width = "0" Then Width = ""
            If Diameter = "0" Then Diameter = ""
            If Maxdiameter = "0" Then Maxdiameter = ""
            If Mindiameter = "0" Then Mindiameter = ""
            If Depth = "0" Then Depth = ""
            If Weight = "0" Then Weight = ""
            sql = "insert into customerusb(stoneid,stonename,shape,length,width,diameter,maxdia,mindia,depth,weight) values("
            sql = sql & Num & ","
            ' Only stoneid is joined into the SQL text, since it is the integer counter. OleDb
            ' fills the ? marks by position and ignores the parameter names, so the AddWithValue
            ' calls must stay in the same order as the column list.
            sql = sql & "?,?,?,?,?,?,?,?,?)"

            Try
                Call Connectr()
                ds1.Tables.Clear()
                Dim cmd As New OleDbCommand(sql, ConnObjr)
                cmd.Parameters.AddWithValue("@stonename", Name)
                cmd.Parameters.AddWithValue("@shape", Shape)
                cmd.Parameters.AddWithValue("@length", Length)
                cmd.Parameters.AddWithValue("@width", Width)
                cmd.Parameters.AddWithValue("@diameter", Diameter)
                cmd.Parameters.AddWithValue("@maxdia", Maxdiameter)
                cmd.Parameters.AddWithValue("@mindia", Mindiameter)
                cmd.Parameters.AddWithValue("@depth", Depth)
                cmd.Parameters.AddWithValue("@weight", Weight)
                da1 = New OleDbDataAdapter(cmd)
                ds1.Clear()
                da1.Fill(ds1, "Myquery")
            Catch ex As Exception
                MessageBox.Show("Please contact your administrator !" & vbNewLine & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End Try
        Next
        ' Always redraws with showReport, the report tied to Connectr, whatever Check holds.
        showReport()
        ' For example, with TotalStone = 3 the rows get ids 1 to 3, Num leaves the loop at 4, and
        ' both counters end at 3. With TotalStone = 0 the loop does not run, Num drops from 1 to
        ' 0, Num1 becomes 0, and the delete button is left as it was.
        Num -= 1
        Num1 = Num
        If Num1 <> 0 Then
            ToolStripButton2.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Polls FindTheHID on each tick. While the device is present it resets the miss counter,
    ''' reports it connected, closes the warning form and re-enables the controls. A lasting absence
    ''' disables the input groups and the add button.
    ''' </summary>
    Private Sub tmrChkHID_Tick(sender As Object, e As EventArgs)
        'Detect USB
        If FindTheHID() = False Then
            If MyGARNOZODetected = True Then
                ' While the gauge was last seen, up to 10 misses in a row are ignored, and the
                ' eleventh miss in a row disables the form; once it is marked gone, each later
                ' miss disables it straight away.
                If MyGARNOZODetectedFalseCnt < 10 Then
                    MyGARNOZODetectedFalseCnt += 1
                    Exit Sub
                End If

            End If
            gbUSB.Enabled = False
            gbCal.Enabled = False
            gbDic.Enabled = False
            gbInput.Enabled = False
            cboGo.Enabled = False
            gbSG.Enabled = False
            gbShape.Enabled = False
            gbReport.Enabled = False
            gbEst.Enabled = False
            ToolStripButton1.Enabled = False

            lblConnectusb.Text = "USB Removed."
            lblConnectusb.Show()

            MyGARNOZODetected = False
            ' ChkMsg is cleared before the popup shows, so it appears at most once until ChkMsg is
            ' set again. SwErrorPopup is true only while frmWarningHelp.Show runs.
            If ChkMsg = True Then
                ChkMsg = False
                If SwError = True Then
                    SwErrorPopup = True
                    frmWarningHelp.Show()
                    SwErrorPopup = False
                End If
            End If
            Exit Sub

        Else
            MyGARNOZODetectedFalseCnt = 0

            lblConnectusb.Text = "USB Connected."
            lblConnectusb.Show()

            MyGARNOZODetected = True

            ' "~" stands for the Enter key in SendKeys, so an Enter is sent when SwErrorPopup is
            ' set. The warning form is then closed.
            If SwErrorPopup = True Then My.Computer.Keyboard.SendKeys("~")
            frmWarningHelp.Close()

            ' When cboGo is at index 2, only gbDic and cboGo are turned back on, and gbSG and
            ' gbInput stay off. gbUSB, gbCal, gbShape, gbReport, gbEst and the add button keep
            ' whatever state they had.
            If cboGo.SelectedIndex <> 2 Then
                gbUSB.Enabled = True
                gbCal.Enabled = True
                gbDic.Enabled = True
                gbInput.Enabled = True
                cboGo.Enabled = True
                gbSG.Enabled = True
                gbShape.Enabled = True
                gbReport.Enabled = True
                gbEst.Enabled = True
                ToolStripButton1.Enabled = True
            Else
                gbSG.Enabled = False
                gbInput.Enabled = False
                gbDic.Enabled = True
                cboGo.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' In any search mode other than Name, text that is not numeric is rejected by clearing the
    ''' box. The Clear call fires this handler again with empty text, which leaves at the first
    ''' check.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs)
        If txtSearch.Text = "" Then Exit Sub
        If cboSearch.Text = "Name" Then Exit Sub
        If Not IsNumeric(txtSearch.Text) Then
            MessageBox.Show("Please insert number only!!!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtSearch.Clear()
        Else
        End If
    End Sub

    Private Sub cboName_MouseClick(sender As Object, e As MouseEventArgs)
        cboName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Delete on the grid runs the toolbar delete. That handler uses the id in cboBn2, not the row
    ''' selected in the grid.
    ''' </summary>
    Private Sub grdprint_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            ToolStripButton2_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change. The list is empty, so Sort and AddRange add nothing. The visible
    ''' effect is the DropDownList style, which limits the box to its existing items.
    ''' </summary>
    Private Sub cboGem_TextChanged(sender As Object, e As EventArgs) Handles cboGem.TextChanged
        cboGem.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim a As New List(Of String)
        a.Sort()
        cboGem.Items.AddRange(a.ToArray)
        cboGem.DropDownStyle = ComboBoxStyle.DropDownList
        cboGem.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Same pattern as cboGem_TextChanged: no items are added, and the box is limited to its
    ''' existing list.
    ''' </summary>
    Private Sub cboEnter_TextChanged(sender As Object, e As EventArgs) Handles cboEnter.TextChanged
        cboEnter.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim b As New List(Of String)
        b.Sort()
        cboEnter.Items.AddRange(b.ToArray)
        cboEnter.DropDownStyle = ComboBoxStyle.DropDownList
        cboEnter.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Same pattern. cboGo's SelectedIndex values 0, 2 and 3 drive the navigator, USB and
    ''' delete-button logic above.
    ''' </summary>
    Private Sub cboGo_TextChanged(sender As Object, e As EventArgs) Handles cboGo.TextChanged
        cboGo.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim C As New List(Of String)
        C.Sort()
        cboGo.Items.AddRange(C.ToArray)
        cboGo.DropDownStyle = ComboBoxStyle.DropDownList
        cboGo.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Same pattern for the search-mode box that txtSearch_TextChanged compares to "Name".
    ''' </summary>
    Private Sub cboSearch_TextChanged(sender As Object, e As EventArgs)
        cboSearch.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim a As New List(Of String)
        a.Sort()
        cboSearch.Items.AddRange(a.ToArray)
        cboSearch.DropDownStyle = ComboBoxStyle.DropDownList
        cboSearch.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Same pattern for cboSshape.
    ''' </summary>
    Private Sub cboSshape_TextChanged(sender As Object, e As EventArgs) Handles cboSshape.TextChanged
        cboSshape.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim C As New List(Of String)
        C.Sort()
        cboSshape.Items.AddRange(C.ToArray)
        cboSshape.DropDownStyle = ComboBoxStyle.DropDownList
        cboSshape.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub
End Class
