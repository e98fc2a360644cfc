' Runs the main form's product showcase and a few toolbar actions. On each tick, a timer picks a
' random product and a random picture box, and keeps picking a new product while that product's
' image is already showing in any of the ten boxes; it then shows the product with a tooltip.
' Hovering over a box swaps it between two static image sets, and clicking a box launches that
' product's link. The name combo keeps the binding navigator's position in step with its
' selection. The Excel button copies the print grid into a new worksheet, but only after a
' registry lookup finds an Excel install root.
Option Compare Text

Imports Microsoft.Win32

Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One stone record: its ID, name and shape text, plus the dimensions and weight as Doubles.
    ''' </summary>
    Public Structure StoneProperty
        Public ID As Byte
        Public Name As String
        Public Shape As String
        Public Length As Double
        Public Width As Double
        Public Depth As Double
        Public Diameter As Double
        Public MaxDiameter As Double
        Public MinDiameter As Double
        Public Weight As Double
    End Structure

    Public Structure PicBoxPosition
        Public Top As Integer
        Public Left As Integer
    End Structure

    Private Delegate Sub ReadInputReportDelegate(ByVal readHandle As Integer, ByVal hidHandle As Integer, ByVal writeHandle As Integer, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)

    ''' <summary>
    ''' Sets the shape combo to a fixed drop-down list that auto-completes from its own items. The
    ''' list built here starts empty, so sorting it and adding it to the combo leaves the items as
    ''' they were.
    ''' </summary>
    Private Sub cboShape_TextChanged(sender As Object, e As EventArgs) Handles cboShape.TextChanged
        cboShape.AutoCompleteSource = AutoCompleteSource.ListItems

        Dim shape As New List(Of String)
        shape.Sort()
        cboShape.Items.AddRange(shape.ToArray())

        cboShape.DropDownStyle = ComboBoxStyle.DropDownList
        cboShape.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Works out whether the selection change came from a navigator button or from the user. If any
    ''' of the four move buttons has CheckOnClick set, the change came from navigation: the handler
    ''' refreshes the count text and clears all four flags without moving the position. Otherwise it
    ''' moves the binding source to the combo's selected index, so index 3 makes record 3 current.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Or evaluates all four operands, and any single flag that is set is enough to choose the
        ' first branch.
        If BindingNavigatorMoveNextItem1.CheckOnClick = True Or BindingNavigatorMoveFirstItem1.CheckOnClick = True Or BindingNavigatorMoveLastItem1.CheckOnClick = True Or BindingNavigatorMovePreviousItem1.CheckOnClick = True Then
            BindingNavigatorCountItem1.Text = Bn.BindingSource.Count.ToString

            BindingNavigatorMoveNextItem1.CheckOnClick = False
            BindingNavigatorMoveFirstItem1.CheckOnClick = False
            BindingNavigatorMoveLastItem1.CheckOnClick = False
            BindingNavigatorMovePreviousItem1.CheckOnClick = False
        Else
            BindingNavigatorCountItem1.Text = Bn.BindingSource.Count.ToString
            ' The index only lines up with the record when the combo's items are in the same order
            ' as the binding source.
            Bn.BindingSource.Position = cboName.SelectedIndex
        End If
    End Sub

    Private Sub cboName_TextChanged(sender As Object, e As EventArgs)
        cboName.AutoCompleteSource = AutoCompleteSource.ListItems

        cboName.DropDownStyle = ComboBoxStyle.DropDownList
        cboName.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Hands the entry of ProdLinkAllStatic at the given index to Process.Start. The click handlers
    ''' below pass 1 to 10, so those indexes must be filled.
    ''' </summary>
    Private Sub ProdLink_Click(ByVal Prod As Integer)
        System.Diagnostics.Process.Start(ProdLinkAllStatic(Prod))
    End Sub


    Private Sub pbProd1_Click(sender As Object, e As EventArgs)
        ProdLink_Click(1)
    End Sub

    Private Sub pbProd2_Click(sender As Object, e As EventArgs)
        ProdLink_Click(2)
    End Sub

    Private Sub pbProd3_Click(sender As Object, e As EventArgs)
        ProdLink_Click(3)
    End Sub

    Private Sub pbProd4_Click(sender As Object, e As EventArgs)
        ProdLink_Click(4)
    End Sub

    Private Sub pbProd5_Click(sender As Object, e As EventArgs)
        ProdLink_Click(5)
    End Sub

    Private Sub pbProd6_Click(sender As Object, e As EventArgs)
        ProdLink_Click(6)
    End Sub

    Private Sub pbProd7_Click(sender As Object, e As EventArgs)
        ProdLink_Click(7)
    End Sub

    Private Sub pbProd8_Click(sender As Object, e As EventArgs)
        ProdLink_Click(8)
    End Sub

    Private Sub pbProd9_Click(sender As Object, e As EventArgs)
        ProdLink_Click(9)
    End Sub

    Private Sub pbProd10_Click(sender As Object, e As EventArgs)
        ProdLink_Click(10)
    End Sub

    ''' <summary>
    ''' Puts the first static image set into one box. The number is both the box number and the
    ''' index into ProdImage1AllStatic, so 4 puts ProdImage1AllStatic(4) into pbProd4. Values
    ''' outside 1 to 10 change nothing.
    ''' </summary>
    Private Sub ProdImageSet1Change(ByVal Image As Integer)
        Select Case Image
            Case 1
                pbProd1.Image = ProdImage1AllStatic(Image)
            Case 2
                pbProd2.Image = ProdImage1AllStatic(Image)
            Case 3
                pbProd3.Image = ProdImage1AllStatic(Image)
            Case 4
                pbProd4.Image = ProdImage1AllStatic(Image)
            Case 5
                pbProd5.Image = ProdImage1AllStatic(Image)
            Case 6
                pbProd6.Image = ProdImage1AllStatic(Image)
            Case 7
                pbProd7.Image = ProdImage1AllStatic(Image)
            Case 8
                pbProd8.Image = ProdImage1AllStatic(Image)
            Case 9
                pbProd9.Image = ProdImage1AllStatic(Image)
            Case 10
                pbProd10.Image = ProdImage1AllStatic(Image)
        End Select
    End Sub
    ''' <summary>
    ''' Same mapping as ProdImageSet1Change but reads ProdImage2AllStatic. MouseEnter calls set 1
    ''' and MouseLeave calls set 2, so each box shows set 1 only while the pointer is over it.
    ''' </summary>
    Private Sub ProdImageSet2Change(ByVal Image As Integer)
        Select Case Image
            Case 1
                pbProd1.Image = ProdImage2AllStatic(Image)
            Case 2
                pbProd2.Image = ProdImage2AllStatic(Image)
            Case 3
                pbProd3.Image = ProdImage2AllStatic(Image)
            Case 4
                pbProd4.Image = ProdImage2AllStatic(Image)
            Case 5
                pbProd5.Image = ProdImage2AllStatic(Image)
            Case 6
                pbProd6.Image = ProdImage2AllStatic(Image)
            Case 7
                pbProd7.Image = ProdImage2AllStatic(Image)
            Case 8
                pbProd8.Image = ProdImage2AllStatic(Image)
            Case 9
                pbProd9.Image = ProdImage2AllStatic(Image)
            Case 10
                pbProd10.Image = ProdImage2AllStatic(Image)
        End Select
    End Sub

    Private Sub pbProd1_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(1)

    End Sub

    Private Sub pbProd1_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(1)

    End Sub

    Private Sub pbProd2_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(2)

    End Sub

    Private Sub pbProd2_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(2)

    End Sub

    Private Sub pbProd3_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(3)

    End Sub

    Private Sub pbProd3_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(3)

    End Sub

    Private Sub pbProd4_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(4)

    End Sub

    Private Sub pbProd4_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(4)

    End Sub

    Private Sub pbProd5_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(5)

    End Sub

    Private Sub pbProd5_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(5)

    End Sub

    Private Sub pbProd6_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(6)

    End Sub

    Private Sub pbProd6_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(6)

    End Sub

    Private Sub pbProd7_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(7)

    End Sub

    Private Sub pbProd7_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(7)

    End Sub

    Private Sub pbProd8_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(8)

    End Sub

    Private Sub pbProd8_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(8)

    End Sub

    Private Sub pbProd9_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(9)


    End Sub

    Private Sub pbProd9_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(9)
    End Sub

    Private Sub pbProd10_MouseEnter(sender As Object, e As EventArgs)
        ProdImageSet1Change(10)

    End Sub

    Private Sub pbProd10_MouseLeave(sender As Object, e As EventArgs)
        ProdImageSet2Change(10)

    End Sub

    ''' <summary>
    ''' Chooses a product index from 1 to ProdPicBoxTotal and a box number from 1 to
    ''' ProdShowBoxTotal, then passes both to DiaplayProductImage.
    ''' </summary>
    Private Sub tmrAd_Tick(sender As Object, e As EventArgs) Handles tmrAd.Tick
        With Me
            Dim Prod As Boolean = True
            intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
            intNumPicBox = GetRandomNumber(1, ProdShowBoxTotal)

            ' Re-rolls only the product, never the box. The test uses Is, so it is an
            ' object-identity check against ProdImage2AllDynamic: if pbProd3 already holds the
            ' image object for roll 4, a roll of 4 is drawn again. Once no box holds that image
            ' object, the loop exits with Prod set to True.
            Do
                If pbProd1.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Prod = True
                        Exit Do
                    End If
                ElseIf pbProd2.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd3.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd4.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd5.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd6.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd7.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd8.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd9.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                ElseIf pbProd10.Image Is ProdImage2AllDynamic(intDiceRoll) Then
                    Prod = False
                    If Prod = False Then
                        intDiceRoll = GetRandomNumber(1, ProdPicBoxTotal)
                    Else
                        Exit Do
                    End If
                Else
                    Prod = True
                    Exit Do
                End If
            Loop Until Prod = True
            ' The box chosen at the start is used as is, even if it was already showing a
            ' different product.
            DiaplayProductImage(intDiceRoll, intNumPicBox)
        End With
    End Sub

    ''' <summary>
    ''' One-shot timer: it stops itself before closing the startup form, so the close runs only
    ''' once.
    ''' </summary>
    Private Sub tmrStartClose_Tick(sender As Object, e As EventArgs) Handles tmrStartClose.Tick
        tmrStartClose.Stop()
        frmStartup.Close()
    End Sub

    ''' <summary>
    ''' One-shot timer that reports a failed database connection and then closes the main form.
    ''' Stopping it first keeps the message from appearing again while the box is open.
    ''' </summary>
    Private Sub tmrFormClose_Tick(sender As Object, e As EventArgs) Handles tmrFormClose.Tick
        tmrFormClose.Stop()
        MsgBox("Database Connection False!!", MsgBoxStyle.Critical)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only when OpenInExcel finds an install root; otherwise it shows a message asking the
    ''' user to install Excel. The export copies the grid into a DataTable first, and then writes
    ''' the sheet from that table.
    ''' </summary>
    Private Sub ExcelToolStripButton1_Click(sender As Object, e As EventArgs) Handles ExcelToolStripButton1.Click
        If OpenInExcel() = True Then
            ' If the grid has no columns or no rows, nothing is exported and no Excel instance is
            ' created.
            If grdprint.Columns.Count = 0 Or grdprint.Rows.Count = 0 Then 'Check Columns In Grid Or Rows in Grid > 0
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim dr As DataRow
            ds.Tables.Add()
            'define new table columns
            For i As Integer = 0 To grdprint.ColumnCount - 1
                ' The grid header text becomes the DataColumn name. If two headers share the same
                ' text, DataColumnCollection.Add throws, because column names must be unique
                ' within a table.
                ds.Tables(0).Columns.Add(grdprint.Columns(i).HeaderText)
            Next

            'define new table Rows
            For j As Integer = 0 To grdprint.RowCount - 1
                dr = ds.Tables(0).NewRow
                For k As Integer = 0 To grdprint.Columns.Count - 1
                    ' Empty grid cells arrive as Nothing. They are stored as DBNull.Value, which
                    ' is how a DataRow holds a missing value.
                    dr(k) = If(grdprint.Rows(j).Cells(k).Value, DBNull.Value)
                Next
                ds.Tables(0).Rows.Add(dr)
            Next

            Dim apXL As Microsoft.Office.Interop.Excel.ApplicationClass = New Microsoft.Office.Interop.Excel.ApplicationClass
            Dim wbXl As Microsoft.Office.Interop.Excel.Workbook = apXL.Workbooks.Add()
            Dim wsXL As Microsoft.Office.Interop.Excel.Worksheet = wbXl.ActiveSheet
            ' Sheet layout: the heading text goes in A1, bold at size 14 and merged across A1:J1.
            ' Column names go in row 3 and data starts at row 4. The bold and border on row 3
            ' always cover A to J, whatever the grid's column count.
            wsXL.Range("A1").HorizontalAlignment = 3
            wsXL.Range("A1").Font.Size = 14
            apXL.Range("A1:J1").Select()
            apXL.Range("A1:J1").MergeCells = True
            apXL.Range("A1").Value = txtheading.Text
            wsXL.Range("A1").Font.Bold = True
            wsXL.Range("A3", "J3").Font.Bold = True
            wsXL.Range("A3", "J3").Borders.LineStyle = 1

            Dim dt As DataTable = ds.Tables(0)
            Dim intCol As Integer = 0
            ' Starts at 1 so that the first data row, after the increment, lands on row intRows +
            ' 2 = 4, just below the headers.
            Dim intRows As Integer = 1

            Dim c As DataColumn
            Dim R As DataRow
            For Each c In dt.Columns
                intCol += 1
                apXL.Cells(3, intCol) = c.ColumnName
            Next

            For Each R In dt.Rows
                intRows += 1
                intCol = 0
                For Each c In dt.Columns
                    intCol += 1
                    apXL.Cells(intRows + 2, intCol) = R(c.ColumnName)
                Next
            Next
            ' Borders the data block from A4 to the last written cell. With 5 rows and 3 columns,
            ' intRows ends at 6, so the range is A4 to C8. intCol still holds the column count
            ' from the last inner loop.
            wsXL.Range(wsXL.Cells(4, 1), wsXL.Cells(intRows + 2, intCol)).Borders.LineStyle = 1

            wsXL.Columns.AutoFit()
            ' The workbook is left open in a visible Excel window; it is not saved or closed here.
            apXL.Visible = True
        Else
            MsgBox("Can not display data in Excel!! Please install Microsoft Office Excel.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when some Office version key holds an Excel InstallRoot whose first value
    ''' is non-empty.
    ''' </summary>
    Public Function OpenInExcel() As Boolean
        Dim excelPath As String = ""
        Dim regOffice As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\MicroSoft\Office")
        If regOffice IsNot Nothing Then
            ' Only subkey names that parse as numbers count, and only from the threshold up. A
            ' subkey named 16.0 parses to 16, so the lookup opens 16.0\Excel\InstallRoot. The
            ' first match in enumeration order wins, and the loop stops there.
            For Each strSubKey As String In regOffice.GetSubKeyNames
                Dim version As Integer = 9 '9 = office 2000
                Dim subVersion As Double = 0
                If Double.TryParse(strSubKey, subVersion) AndAlso subVersion >= version Then
                    Dim regExcel As RegistryKey = regOffice.OpenSubKey(subVersion & ".0\Excel\InstallRoot")
                    If regExcel IsNot Nothing Then
                        ' Reads whichever value is listed first under InstallRoot and takes its
                        ' text as the path. An empty string there counts the same as not finding
                        ' Excel.
                        excelPath = regExcel.GetValue(regExcel.GetValueNames(0)).ToString()
                        regExcel.Close()
                        Exit For
                    End If
                End If
            Next
            regOffice.Close()
        End If
        If excelPath <> "" Then
            Return True
        Else
            Return False
        End If
    End Function
    'END EXPORT EXCEL 

    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, Optional ByVal High As Integer = 100) As Integer
        ' Random.Next excludes its upper bound, so High + 1 makes the range inclusive:
        ' GetRandomNumber(1, 10) can return any of 1 through 10. Calls with no arguments give 1 to
        ' 100.
        Return objRandom.Next(Low, High + 1)
    End Function
    ''' <summary>
    ''' Puts the product image for intDiceRoll into the chosen box and sets that box's tooltip to
    ''' the matching ProdPropAllDynamic entry. Box numbers 11 to 15 point back to boxes 1 to 5, so
    ''' when ProdShowBoxTotal is 15, boxes 1 to 5 are twice as likely to be picked as boxes 6 to 10.
    ''' For example, 13 updates pbProd3. Numbers outside 1 to 15 change nothing.
    ''' </summary>
    Private Sub DiaplayProductImage(ByVal intDiceRoll As Integer, ByVal intNumPBox As Integer)
        Select Case intNumPBox
            Case 1
                pbProd1.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd1, ProdPropAllDynamic(intDiceRoll))
            Case 2
                pbProd2.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd2, ProdPropAllDynamic(intDiceRoll))
            Case 3
                pbProd3.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd3, ProdPropAllDynamic(intDiceRoll))
            Case 4
                pbProd4.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd4, ProdPropAllDynamic(intDiceRoll))
            Case 5
                pbProd5.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd5, ProdPropAllDynamic(intDiceRoll))
            Case 6
                pbProd6.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd6, ProdPropAllDynamic(intDiceRoll))
            Case 7
                pbProd7.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd7, ProdPropAllDynamic(intDiceRoll))
            Case 8
                pbProd8.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd8, ProdPropAllDynamic(intDiceRoll))
            Case 9
                pbProd9.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd9, ProdPropAllDynamic(intDiceRoll))
            Case 10
                pbProd10.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd10, ProdPropAllDynamic(intDiceRoll))
            Case 11
                pbProd1.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd1, ProdPropAllDynamic(intDiceRoll))
            Case 12
                pbProd2.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd2, ProdPropAllDynamic(intDiceRoll))
            Case 13
                pbProd3.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd3, ProdPropAllDynamic(intDiceRoll))
            Case 14
                pbProd4.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd4, ProdPropAllDynamic(intDiceRoll))
            Case 15
                pbProd5.Image = ProdImage2AllDynamic(intDiceRoll)
                ToolTip1.SetToolTip(pbProd5, ProdPropAllDynamic(intDiceRoll))
        End Select
    End Sub

    ''' <summary>
    ''' Closes the main form. If closing throws, the handler shows a message instead and the form
    ''' stays open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox("Can not close for windows.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the help form without blocking. If showing it throws, a message is displayed instead.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            frmHelp.Show()
        Catch ex As Exception
            MsgBox("Can not open for help_windows.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
