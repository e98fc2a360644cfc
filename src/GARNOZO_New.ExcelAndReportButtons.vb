' Exports the report grid to a new Excel workbook, inserts one stone's measurements into the
' customerusb table through OleDb, and shows or hides the report buttons. The export runs only
' after OpenInExcel finds an Excel install in the registry. It then copies grdprint into a DataSet
' and writes the heading in row 1, column headers in row 3 and data from row 4 onward. The insert
' shares Num, Connectr, ConnObjr, da1, ds1 and showReport with the rest of the form, and Num is
' raised before each insert to serve as the stone id. Option Compare Text makes the string
' comparisons here case-insensitive.
Option Compare Text

Imports System.Drawing.Imaging
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    Private Sub ExcelToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelToolStripButton1.Click
        If txtheading.Text = "" Then
            MessageBox.Show("Please insert page heading", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        ' OpenInExcel is evaluated on every click, so the registry is read each time; an empty
        ' grid exits quietly without a message.
        If OpenInExcel = True Then
            If grdprint.Columns.Count = 0 Or grdprint.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Grid header texts become DataTable column names, so they must be distinct, since a
            ' DataTable rejects a duplicate column name.
            Dim printds As New DataSet
            printds.Tables.Add()

            For i As Integer = 0 To grdprint.ColumnCount - 1
                printds.Tables(0).Columns.Add(grdprint.Columns(i).HeaderText)
            Next

            For j As Integer = 0 To grdprint.RowCount - 1
                Dim drow As DataRow = printds.Tables(0).NewRow()

                For k As Integer = 0 To grdprint.Columns.Count - 1
                    drow(k) = grdprint.Rows(j).Cells(k).Value
                Next
                printds.Tables(0).Rows.Add(drow)
            Next

            Dim oExcel As Microsoft.Office.Interop.Excel.ApplicationClass = New Microsoft.Office.Interop.Excel.ApplicationClass()
            Dim oBook As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            oBook = oExcel.Workbooks.Add

            'Get a reference to the first sheet of the workbook
            oSheet = oBook.ActiveSheet

            oSheet.Range("A1").HorizontalAlignment = 3
            oSheet.Range("A1").Font.Size = 14

            ' The heading cell is merged across the fixed range A1:J1, so it spans ten columns
            ' whatever the data width is.
            oExcel.Range("A1:J1").Select()
            oExcel.Range("A1:J1").MergeCells = True
            oExcel.Range("A1").Value = txtheading.Text
            oSheet.Range("A1").Font.Bold = True

            'Style (optional)

            oSheet.Range("A3", "J3").Font.Bold = True
            ' Header styling also uses the fixed A3:J3 range, while the header text itself is
            ' written to as many columns as the table has.
            oSheet.Range("A3", "J3").Borders.LineStyle = 1
            Dim mTable As DataTable = printds.Tables(0)

            'Write Columns
            Dim mColumn As DataColumn
            ' Rowindex starts at 1 and is raised before each write, and the +2 offset puts the
            ' first data row on sheet row 4: three rows land on rows 4, 5 and 6, leaving Rowindex
            ' at 4.
            Dim Colindex As Integer = 0
            Dim Rowindex As Integer = 1
            For Each mColumn In mTable.Columns

                Colindex += 1

                oExcel.Cells(3, Colindex) = mColumn.ColumnName
            Next

            'Write Rows
            Dim mRow As DataRow
            For Each mRow In mTable.Rows

                Rowindex += 1

                Colindex = 0
                For Each mColumn In mTable.Columns
                    Colindex += 1

                    oExcel.Cells(Rowindex + 2, Colindex) = mRow(mColumn.ColumnName)
                Next
            Next
            ' Colindex still holds the column count from the last row loop, so with 3 rows and 5
            ' columns the bordered range is (4,1) to (6,5).
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(Rowindex + 2, Colindex)).Borders.LineStyle = 1 'When add the data it change to "(4,1)"
            oSheet.Columns.AutoFit()

            ' The workbook is only shown, not saved; the user is left with the open Excel
            ' instance.
            oExcel.Visible = True

        Else
            MsgBox("Can not display data in Excel!! Please install Microsoft Office Excel.", MsgBoxStyle.Exclamation)
        End If

    End Sub
    Public Structure PicBoxPosition
        Dim Top As Integer
        Dim Left As Integer
    End Structure

    Private Delegate Sub ReadInputReportDelegate(ByVal readHandle As Integer, ByVal hidHandle As Integer, ByVal writeHandle As Integer, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)

    ''' <summary>
    ''' Scans the subkeys under HKLM Office whose names parse as numbers of 9 or more, then looks
    ''' for Excel\InstallRoot under each; a non-empty first value there counts as Excel being
    ''' installed.
    ''' </summary>
    Public Function OpenInExcel() As Boolean
        Dim sVersion As String = ""
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\MicroSoft\Office")

        If Not key Is Nothing Then

            For Each regKeyName As String In key.GetSubKeyNames
                Dim nVer As Integer = 9
                Dim dVer As Double = 0

                ' Names such as "Common" fail the parse and are skipped; "16.0" parses to 16 and
                ' is reopened as "16.0\Excel\InstallRoot".
                If Double.TryParse(regKeyName, dVer) Then
                    If dVer >= nVer Then
                        Dim officeKey As RegistryKey = key.OpenSubKey(dVer & ".0\Excel\InstallRoot")

                        If Not officeKey Is Nothing Then
                            ' The data of the first listed value is taken as the install path, and
                            ' the scan stops at the first version that has an Excel key.
                            sVersion = officeKey.GetValue(officeKey.GetValueNames(0)).ToString()
                            officeKey.Close()
                            Exit For
                        End If

                    End If
                End If

            Next
            key.Close()

        End If

        ' The result depends only on whether some non-empty value was found.
        If sVersion <> "" Then
            OpenInExcel = True
            Exit Function

        Else
            OpenInExcel = False
            Exit Function

        End If
    End Function
    Private Sub realTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles realTimer.Tick
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try
            ' A failure to show the help form is reported rather than propagated.
            frmHelp.Show()
        Catch ex As Exception
            MsgBox("Can not open for help_windows.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' Every field is required except length, which may be empty when shape index 6 is chosen;
        ' txtUsd is checked here but not stored.
        If txtwidth.Text = "" Or txtDepth.Text = "" Or txtUsd.Text = "" Or txtCweight.Text = "" Or cboGem.Text = "" Or cboShape.Text = "" Or (txtLength.Text = "" And cboShape.SelectedIndex <> 6) Then
            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        ' Num is raised before the insert runs, so a failed insert still consumes the id; it goes
        ' into the SQL text as a literal, while the other values go in as parameters.
        Num += 1
        Dim InsertStr As String
        Dim values As String()

        InsertStr = "insert into customerusb(stoneid,stonename,shape,length,width,depth,weight) values("
        InsertStr = InsertStr & Num & ","

        ' OleDb placeholders are positional, so the values array must list items in the same order
        ' as the column list.
        InsertStr = InsertStr & "?,"
        InsertStr = InsertStr & "?,"
        InsertStr = InsertStr & "?,"
        InsertStr = InsertStr & "?,"
        InsertStr = InsertStr & "?,"
        InsertStr = InsertStr & "?)"
        values = New String() {cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}

        ' For shape index 4, length and width are stored as maxdia and mindia; for index 6, width
        ' alone is stored as diameter, with five placeholders to match five values.
        Select Case cboShape.SelectedIndex
            Case 4
                InsertStr = "insert into customerusb(stoneid,stonename,shape,maxdia,mindia,depth,weight) values("
                InsertStr = InsertStr & Num & ","
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?)"
                values = New String() {cboGem.Text, cboShape.Text, txtLength.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
            Case 6
                InsertStr = "insert into customerusb(stoneid,stonename,shape,diameter,depth,weight) values("
                InsertStr = InsertStr & Num & ","
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?,"
                InsertStr = InsertStr & "?)"
                values = New String() {cboGem.Text, cboShape.Text, txtwidth.Text, txtDepth.Text, txtCweight.Text}
        End Select
        Try
            Connectr()

            ds1.Tables.Clear()
            ' The INSERT runs as the adapter's SelectCommand through Fill, after ds1's tables are
            ' cleared.
            da1 = New OleDbDataAdapter(InsertStr, ConnObjr)
            For Each value As String In values
                da1.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            ds1.Clear()
            da1.Fill(ds1, "Myquery")

        Catch ex As Exception
            ' Any failure here shows the message and then ends the whole application with End.
            MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End

        End Try
        ' The report is refreshed after each successful insert.
        showReport()
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Remove reuses the toolbar handler and passes on the same sender and event arguments.
        ToolStripButton2_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Paired with HideReportButton, it toggles the visibility of the add and remove buttons
    ''' together.
    ''' </summary>
    Public Sub ShowReportButton()
        btnAdd.Show()
        btnRemove.Show()
    End Sub

    Public Sub HideReportButton()
        btnAdd.Hide()
        btnRemove.Hide()
    End Sub

    Private Sub gbReport_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbReport.Enter

    End Sub

    ''' <summary>
    ''' Turns on the measurement, search and stone-property inputs and their action buttons.
    ''' </summary>
    Private Sub EnableFields()

        Label5.Enabled = True
        Label6.Enabled = True
        lblIwidth.Enabled = True
        lblIdept.Enabled = True
        lblIusd.Enabled = True
        lblCweight.Enabled = True
        lblCprice.Enabled = True
        cboGem.Enabled = True
        cboShape.Enabled = True
        txtwidth.Enabled = True
        txtDepth.Enabled = True
        txtUsd.Enabled = True

        cboEnter.Enabled = True

        btnCal.Enabled = True
        btnEnter.Enabled = True
        btnReset.Enabled = True
        cboName.Enabled = True
        txtSG.Enabled = True
        txtRI.Enabled = True
        txtHardness.Enabled = True
        cboSshape.Enabled = True
        txtSweight.Enabled = True
        txtSmin.Enabled = True
        txtSdepth.Enabled = True
        txtSearch.Enabled = True
    End Sub

    Private Sub dtgSQL_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSQL.CellContentClick

    End Sub

    ''' <summary>
    ''' The fields mirror the customerusb columns; ID is a Byte, which limits it to 0 through 255.
    ''' </summary>
    Public Structure StoneProperty
        Dim ID As Byte
        Dim Name As String
        Dim Shape As String
        Dim Length As Double
        Dim Width As Double
        Dim Depth As Double
        Dim Diameter As Double
        Dim MaxDiameter As Double
        Dim MinDiameter As Double
        Dim Weight As Double
    End Structure

End Class
