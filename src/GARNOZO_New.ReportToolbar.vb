' Drives the form's report toolbar: it exports the report grid to an Excel workbook, adds and
' deletes stone rows in the customerusb table, steps through report rows, opens a workbook, and
' looks up or reloads stone data. Inserts and deletes run through CreateAdapter on one of two
' connections chosen by Check, and each command reuses ds1 and da1 under the table name Myquery.
' Num holds the last stoneid handed out and Num1 the rows added in this session; an insert raises
' both, and a delete lowers both and shifts higher ids down so no gap is left. Count1 is the row
' cursor shared by the navigator handlers, and Check must be 1, as Open sets it, before inserts or
' deletes target the opened file.
Option Compare Text
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports every row and column of grdprint to a new workbook saved at the path chosen in the
    ''' dialog; the grid is first copied into a DataTable, then written cell by cell through Excel
    ''' automation.
    ''' </summary>
    Private Sub SaveToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton1.Click
        Try
            ' SAVE /RECORD INTO EXCEL
            Dim xStr As String
            xStr = ""
            ' An empty heading leaves the suggested file name blank; otherwise the heading, which
            ' Open fills from the opened file's name, becomes the default name.
            If txtheading.Text = "" Then
            Else
                xStr = txtheading.Text
            End If
            With SaveFileDialog1
                .FileName = xStr
                .DefaultExt = "*.xlsx"
                .AddExtension = True
                .Filter = "*.xls|*.xls|*.xlsx|*.xlsx"
                .Title = "Save"

                If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
                    ' With no columns or no rows nothing is written and no message is shown; Exit
                    ' Try jumps straight to the end of the handler.
                    If (grdprint.Columns.Count = 0 Or grdprint.Rows.Count = 0) Then Exit Try

                    Dim ds As DataSet = New DataSet
                    ' Tables.Add() with no name creates a table with a generated name, so the copy
                    ' is reached by index 0 below.
                    ds.Tables.Add()

                    ' A blank DataPropertyName gets a generated name such as Column1, while two
                    ' grid columns with the same DataPropertyName make Columns.Add throw, which
                    ' lands in the outer catch.
                    For i As Integer = 0 To (grdprint.ColumnCount - 1) Step 1
                        ' DataTable columns are named after the report's columns (stoneid, length
                        ' and the rest), the names Open and the inserts read the workbook by.
                        ds.Tables(0).Columns.Add(grdprint.Columns(i).DataPropertyName)
                    Next

                    For i As Integer = 0 To (grdprint.RowCount - 1) Step 1
                        Dim dr As DataRow = ds.Tables(0).NewRow()
                        For y As Integer = 0 To (grdprint.Columns.Count - 1) Step 1
                            ' Cells are copied by position y, so DataTable column y always matches
                            ' grid column y whatever the names are.
                            dr(y) = Me.grdprint.Rows(i).Cells(y).Value
                        Next
                        ds.Tables(0).Rows.Add(dr)
                    Next
                    Dim excelApp As New Excel.Application
                    Dim workbooks As Excel.Workbook
                    Dim sheet As Excel.Worksheet
                    Dim oMissing As Object = Type.Missing
                    workbooks = excelApp.Workbooks.Add
                    sheet = workbooks.ActiveSheet
                    Dim DTexcel As DataTable = ds.Tables(0)

                    Dim r As Integer = 0
                    Dim c As Integer = 0
                    '-------------------------------------------------------------
                    excelApp = New Excel.ApplicationClass
                    ' Cells written below go to this workbook's active sheet; if it has no sheet
                    ' named sheet1 the lookup throws and the outer catch shows its message.
                    workbooks = excelApp.Workbooks.Add(oMissing)
                    sheet = workbooks.Sheets("sheet1")
                    ' The sheet takes the same name as the table that the insert and delete
                    ' statements target.
                    sheet.Name = "customerusb"

                    For Each col As DataColumn In DTexcel.Columns
                        c = c + 1
                        ' Excel cells are 1-based, so the header of the first DataTable column
                        ' lands in Cells(1, 1).
                        excelApp.Cells(1, c) = col.ColumnName
                    Next
                    Dim rowExcel As DataRow
                    For Each rowExcel In DTexcel.Rows
                        ' Data starts one row below the headers: the first DataRow (r = 1) goes to
                        ' Excel row 2, and its third column to Cells(2, 3); c returns to 0 for
                        ' every row.
                        r = r + 1
                        c = 0
                        For Each col As DataColumn In DTexcel.Columns
                            c = c + 1
                            excelApp.Cells(r + 1, c) = rowExcel.Item(col.ColumnName)
                        Next
                    Next
                    ' AutoFit runs after every value is in place, so the widths reflect the data
                    ' and not just the headers.
                    sheet.Columns.AutoFit()
                    '-------------------------------------------------------------
                    Dim FileIsOpen As Boolean
                    FileIsOpen = False
                    Try
                        Dim fileStream As System.IO.FileStream = System.IO.File.OpenWrite(SaveFileDialog1.FileName)
                        fileStream.Close()
                    Catch ex As Exception
                        FileIsOpen = False
                    End Try

                    ' Removing any existing file first leaves SaveAs a free path. Under Option
                    ' Compare Text the extension test in SaveAs ignores case, so a name ending in
                    ' .XLS also gets the older format, and every other extension gets the .xlsx
                    ' format.
                    If System.IO.File.Exists(SaveFileDialog1.FileName) Then System.IO.File.Delete(SaveFileDialog1.FileName)
                    ' The format follows the name: the older .xls format, or the .xlsx workbook.
                    workbooks.SaveAs(SaveFileDialog1.FileName, If(System.IO.Path.GetExtension(SaveFileDialog1.FileName) = ".xls", Excel.XlFileFormat.xlExcel8, Excel.XlFileFormat.xlOpenXMLWorkbook), Type.Missing, _
                                     Type.Missing, Type.Missing, Type.Missing, _
                                     Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, _
                                     Type.Missing, Type.Missing, Type.Missing, Type.Missing)

                    ' The workbook is closed and Excel quit before the references are released, so
                    ' no call goes through an object that has already been released.
                    workbooks.Close(Type.Missing, Type.Missing, Type.Missing)
                    excelApp.Quit()

                    releaseObject(excelApp)
                    releaseObject(workbooks)
                    releaseObject(sheet)

                End If
            End With

        Catch ex As Exception
            ' Any exception raised during the export, not only a missing Excel, ends here with
            ' this message.
            MessageBox.Show("Please make sure Microsoft Excel is installed", "Failed to Save", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' ReleaseComObject drops the runtime's reference to the COM object. Setting obj to Nothing
    ''' clears only this ByVal copy, and the caller's variable keeps its reference. The Finally
    ''' block runs GC.Collect whether the release worked or threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click
        ' Count1 is the cursor shared with the first and previous handlers, so with five rows it
        ' becomes 4. On an empty table it becomes -1 and the Rows lookup throws.
        Count1 = ds1.Tables("Myquery").Rows.Count - 1
        cboBn2.Text = ds1.Tables("Myquery").Rows(Count1).Item("Stoneid").ToString
    End Sub
    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        ' Row 0 is read directly, so an empty Myquery table makes this throw.
        Count1 = 0
        cboBn2.Text = ds1.Tables("Myquery").Rows(0).Item("Stoneid").ToString
    End Sub
    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        Count1 -= 1
        ' Rows.Count minus Rows.Count is always 0, so stepping back never leaves the first row:
        ' with Count1 at 0 it drops to -1 and is set back to 0.
        If Count1 < 0 Then
            Count1 = ds1.Tables("Myquery").Rows.Count - ds1.Tables("Myquery").Rows.Count
        End If
        cboBn2.Text = ds1.Tables("Myquery").Rows(Count1).Item("Stoneid").ToString
    End Sub
    Private Sub PrintToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton1.Click
        ' Printing needs a page heading; Form1 is shown modeless, and this handler returns without
        ' waiting for it.
        If txtheading.Text = "" Then
            MessageBox.Show("Please insert page heading", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Form1.Show()

        End If
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Index 6 does not require txtSize1; every other listed shape needs all three sizes
        ' and the USD value. An index outside 0 to 8, such as no selection, skips validation
        ' entirely.
        Select Case (cboShape.SelectedIndex())
            Case 0
                ' Or evaluates every test, and any one blank box stops the insert before Num or
                ' Num1 change.
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 1
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 2
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 3
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 4
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 5
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 6
                If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 7
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Case 8
                If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
        End Select
        Dim sSQL As String
        Dim sValues As Object()
        ' Both counters rise before the insert runs. Num becomes the new row's stoneid, so with
        ' Num at 4 the row is stored with stoneid 5. Num1 counts the rows added in this session
        ' and gates the delete button.
        Num1 += 1
        Num += 1
        sSQL = "insert into customerusb(stoneid,stonename,shape,length,width,depth,weight) values(?,?,?,?,?,?,?)"
        ' Each value is the raw text of its box, and the order must match the placeholders,
        ' because OleDb binds ? parameters by position.
        sValues = New Object() {Num, cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
        ' Index 4 stores the length and width boxes as maxdia and mindia. Index 6 drops the length
        ' box and stores the width box as diameter, with six values for six placeholders. Every
        ' other index keeps the default statement.
        Select Case cboShape.SelectedIndex
            Case 4
                ' 4=Rectangle
                sSQL = "insert into customerusb(stoneid,stonename,shape,maxdia,mindia,depth,weight) values(?,?,?,?,?,?,?)"
                sValues = New Object() {Num, cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
            Case 6
                ' 6=Round, 7=oval
                sSQL = "insert into customerusb(stoneid,stonename,shape,diameter,depth,weight) values(?,?,?,?,?,?)"
                sValues = New Object() {Num, cboGem.Text, cboShape.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
        End Select
        ' Check picks the store: 0 writes through ConnObjr, 1 writes through ConnObjo. Opening a
        ' file sets it to 1.
        Select Case Check
            Case 0
                Try
                    Connectr()

                    ' Removing the tables and then the rows leaves ds1 empty before Fill runs the
                    ' adapter's command, which here is the insert.
                    ds1.Tables.Clear()
                    da1 = CreateAdapter(sSQL, ConnObjr, sValues)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")

                Catch ex As Exception
                    ' End stops the whole application at once, so a failed connection or insert
                    ' closes the program after this message.
                    MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                ' Show current report record
                showReport()

            ' Same steps as Check 0, but on ConnObjo after ConnectO, with the result shown through
            ' showOthernew.
            Case 1
                Try
                    ConnectO()

                    ds1.Tables.Clear()
                    da1 = CreateAdapter(sSQL, ConnObjo, sValues)
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")

                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                ' Show current report record
                showOthernew()
        End Select
        ' State 0 turns off all four move buttons; other states leave them as they were.
        If ButtonClickState = 0 Then
            ' disply only current report stoneid
            With Bn2
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
            End With
        End If

        ' The delete button is turned on only while Num1 is non-zero and ButtonClickState is 3.
        If Not Num1 = 0 Then
            If ButtonClickState = 3 Then
                ToolStripButton2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds an adapter whose select command is the given statement, with one parameter per value
    ''' in array order. OleDb ignores the "?" names and binds by position, so callers must order
    ''' values to match the placeholders. Fill opens a closed connection for the call and closes it
    ''' again.
    ''' </summary>
    Private Function CreateAdapter(ByVal sql As String, ByVal conn As OleDbConnection, ByVal values As Object()) As OleDbDataAdapter
        Dim cmd As New OleDbCommand(sql, conn)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Return New OleDbDataAdapter(cmd)
    End Function

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' cboBn2 holds the stoneid to delete, and a blank box does nothing.
        If cboBn2.Text = "" Then Exit Sub
        Dim sqlUpdate As String
        Dim I As Integer
        Select Case Check
            Case 0
                DeleteId = cboBn2.Text
                Try
                    Dim sSql As String

                    sSql = "delete from customerusb where stoneid=?"
                    da1 = CreateAdapter(sSql, ConnObjr, New Object() {DeleteId})
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")

                    ' Renumbering closes the gap: with Num at 5 and stoneid 2 deleted, ids 3, 4
                    ' and 5 become 2, 3 and 4, and Num drops to 4. The ascending order matters
                    ' because each update moves a row into the id just freed; a descending loop
                    ' would give two rows the same id. The loop reads DeleteId as a number, so
                    ' cboBn2 must hold numeric text.
                    For I = DeleteId To Num - 1
                        sqlUpdate = "update customerusb set stoneid=" & I
                        sqlUpdate = sqlUpdate & " where stoneid=" & I + 1
                        da1 = New OleDbDataAdapter(sqlUpdate, ConnObjr)
                        ds1.Clear()
                        da1.Fill(ds1, "Myquery")
                    Next I

                    Num -= 1
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                ' Showing report
                showReport()

            Case 1
                ' Same delete and renumbering as Check 0, run on ConnObjo after ConnectO.
                DeleteId = cboBn2.Text
                Try
                    ConnectO()
                    Dim sSql As String

                    sSql = "delete from customerusb where stoneid=?"
                    da1 = CreateAdapter(sSql, ConnObjo, New Object() {DeleteId})
                    ds1.Clear()
                    da1.Fill(ds1, "Myquery")

                    For I = DeleteId To Num - 1
                        sqlUpdate = "update customerusb set stoneid=" & I
                        sqlUpdate = sqlUpdate & " where stoneid=" & I + 1
                        da1 = New OleDbDataAdapter(sqlUpdate, ConnObjo)
                        ds1.Clear()
                        da1.Fill(ds1, "Myquery")
                    Next I

                    Num -= 1
                Catch ex As Exception
                    MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End Try
                'Showing report
                showOthernew()
        End Select
        ' Num1 falls with every delete, and when it reaches 0 the delete button is turned off
        ' again.
        Num1 -= 1
        If Num1 = 0 Then
            ToolStripButton2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Opening a file switches later inserts and deletes to ConnObjo and closes the previous file
    ''' through the New handler.
    ''' </summary>
    Private Sub OpenToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton1.Click
        Dim FD As OpenFileDialog
        FD = New OpenFileDialog()
        OpenFileDialog1.Filter = "*.xls|*.xls|*.xlsx|*.xlsx"
        ' Clearing the name stops the dialog from offering the previous choice.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = True
            SaveToolStripButton1.Enabled = True
            PrintToolStripButton1.Enabled = True
            Check = 1
            ' Close and check old open files
            NewToolStripButton1_Click(sender, e)
            ' End old open files
            If OpenFileDialog1.FileName <> "OpenFileDialog1" Then
                Opfiles = OpenFileDialog1.FileName
                ' Paths are compared as plain text, case-insensitive under Option Compare Text. A
                ' match with Opfilescustomer or Opfilesgemstone is refused, though Opfiles has
                ' already taken the chosen path.
                If OpenFileDialog1.FileName = Opfilescustomer Or OpenFileDialog1.FileName = Opfilesgemstone Then
                    MessageBox.Show("Unable to open in this file", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Check = 1
                    ' The heading becomes the file name without folder or extension, so opening
                    ' ruby.xlsx sets it to ruby, which Save later offers as the file name.
                    txtheading.Text = System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
                    ReportOther()
                    ' setGridreport indexes grid columns 0 to 9, so it runs after ReportOther and
                    ' needs at least ten columns in grdprint.
                    setGridreport()
                End If
            End If
        End If
    End Sub

    Private Sub cboGem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboGem.KeyPress
        ' Typing or clicking opens the list at once.
        cboGem.DroppedDown = True
    End Sub

    Private Sub cboGem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboGem.MouseClick
        cboGem.DroppedDown = True
    End Sub

    Private Sub cboGem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGem.SelectedIndexChanged
        Try
            cboGem.SelectionStart = cboGem.DropDownHeight
            ' Under Option Compare Text these matches ignore case. Diamond and Moissanite both
            ' force shape index 6, which picks the diameter insert and the validation that skips
            ' txtSize1.
            If cboGem.Text = "Diamond" Then
                cboShape.SelectedIndex = 6
            End If
            If cboGem.Text = "Moissanite" Then
                cboShape.SelectedIndex = 6
            End If
            ' Old bindings are removed first, because adding a second binding to the same Text
            ' property throws.
            txtSGAVGA.DataBindings.Clear()
            Dim sSql As String
            sSql = "select SgAverage from allstone where stonename=?"
            Connect()
            ' The gem name is passed as a parameter. Fill names the table MyQuery, and the
            ' binding's Myquery still finds it, because a DataSet table lookup falls back to a
            ' case-insensitive match.
            da = CreateAdapter(sSql, ConnObj, New Object() {cboGem.Text})
            ds.Clear()
            da.Fill(ds, "MyQuery")
            txtSGAVGA.DataBindings.Add("text", ds.Tables("Myquery"), "SgAverage")
            ' The binding puts the first row's SgAverage into the text box, and SGAV takes that
            ' text. Any error is swallowed, so a failed lookup leaves SGAV unchanged.
            SGAV = txtSGAVGA.Text
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties the same sixteen input boxes as Cleartxtsize, and only in ButtonClickState 2 does it
    ''' also reload the full stone list.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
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
        txtGESize1.Clear()
        txtGESize2.Clear()
        txtGESize3.Clear()

        If ButtonClickState = 2 Then
            txtSearch.Clear()
            Dim sSql As String

            ' Clear old datagrid results
            clearGrid()
            ' Old tables, the grid source and the text box bindings are all dropped before the
            ' refill, so the Binding objects created below are the only ones on these controls.
            ds.Tables.Clear()
            dtgSQL.DataSource = Nothing
            txtSG.DataBindings.Clear()
            txtRI.DataBindings.Clear()
            txtHardness.DataBindings.Clear()
            cboName.DataBindings.Clear()

            Try

                sSql = "select StoneName, Sgrange, RI , HARDNESS from allstone order by stonename"
                da = New OleDbDataAdapter(sSql, ConnObj)
                ds.Clear()
                da.Fill(ds, "MyQuery")

                ' An empty stone table leaves the grid and the boxes unbound and only shows a
                ' message.
                If ds.Tables("Myquery").Rows.Count <> 0 Then
                    dtgSQL.DataSource = ds.Tables("Myquery")
                    ' The grid, combo box and text boxes all bind to the same DataTable, so they
                    ' share one position on the form's binding context: choosing a name moves
                    ' S.G., R.I. and hardness to that stone's row.
                    With cboName
                        .DataSource = ds.Tables("Myquery")
                        .DisplayMember = "stonename"
                    End With
                    ' Create new binding to the MytxtBox control
                    SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                    RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                    HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")
                    ' Add the new Binding To the MytxtBox Control
                    txtSG.DataBindings.Add(SgBindings)
                    txtRI.DataBindings.Add(RiBindings)
                    txtHardness.DataBindings.Add(HardnessBindings)
                    dt = ds.Tables("Myquery")
                    bs.DataSource = dt
                    Bn.BindingSource = bs
                Else
                    MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch Myerror As Exception
                MessageBox.Show(Myerror.ToString, "Error")
            End Try

            ' Indexes follow the SELECT list: 0 StoneName, 1 Sgrange, 2 RI, 3 HARDNESS, and column
            ' 0 keeps its field name as header.
            With dtgSQL
                .Columns(1).HeaderText = "S.G."
                .Columns(2).HeaderText = "R.I."
                .Columns(3).HeaderText = "Hardness"
            End With
        End If
    End Sub
    ''' <summary>
    ''' Headers and pixel widths are set by position, so grdprint's columns must come in this order,
    ''' from stoneid to weight, and there must be at least ten of them.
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
    ''' Clears the same sixteen boxes as btnClear, without the stone list reload.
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
        txtGESize1.Clear()
        txtGESize2.Clear()
        txtGESize3.Clear()
    End Sub
End Class
