Option Compare Text
Imports System
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.OleDb
Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    Private Sub btnSearch_Click(sender As Object, e As EventArgs)

        If txtSearch.Text = "" Then

            gbBn2.Enabled = False
            gbSG.Enabled = False
            gbCal.Enabled = False
            gbUSB.Enabled = False
            gbInput.Enabled = False
            ToolStrip2.Enabled = False
            gbReport.Hide()
            gbShape.Hide()
            gbEst.Hide()
            gbDic.Show()

            Connect()
            clearGrid()
            ds.Tables.Clear()
            dtgSQL.DataSource = ds.Tables

            txtSG.DataBindings.Clear()
            txtRI.DataBindings.Clear()
            txtHardness.DataBindings.Clear()

            cboName.DataBindings.Clear()

            Dim st As String


            Try
                st = "select StoneName, Sgrange, RI , HARDNESS from allstone order by stonename"

                da = New OleDbDataAdapter(st, ConnObj)

                ds.Clear()

                da.Fill(ds, "MyQuery")
                If ds.Tables("Myquery").Rows.Count <> 0 Then
                    dtgSQL.DataSource = ds.Tables("Myquery")
                    With cboName
                        .DataSource = ds.Tables("Myquery")
                        .DisplayMember = "stonename"
                    End With
                    txtSG.DataBindings.Add("text", ds.Tables("Myquery"), "Sgrange")
                    txtRI.DataBindings.Add("text", ds.Tables("Myquery"), "ri")
                    txtHardness.DataBindings.Add("text", ds.Tables("Myquery"), "hardness")
                    dt = ds.Tables("Myquery")
                    bs.DataSource = dt
                    Bn.BindingSource = bs
                Else
                    MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error")
            End Try

            With dtgSQL
                .Columns(1).HeaderText = "S.G."
            End With

        Else
            clearGrid()
            txtSG.DataBindings.Clear()
            txtRI.DataBindings.Clear()
            txtHardness.DataBindings.Clear()
            ds.Tables.Clear()
            cboName.DataBindings.Clear()
            txtSearch.DataBindings.Clear()
            dtgSQL.DataSource = ds.Tables

            Select Case cboSearch.SelectedIndex
                Case 0
                    Connect()
                    Dim sql1 As String
                    Try
                        sql1 = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where"
                        sql1 = sql1 & " StoneName LIKE ?"

                        da = New OleDbDataAdapter(sql1, ConnObj)
                        da.SelectCommand.Parameters.AddWithValue("?", txtSearch.Text & "%")
                        ds.Clear()
                        da.Fill(ds, "MyQuery")


                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            txtSG.DataBindings.Add("text", ds.Tables("Myquery"), "Sgrange")
                            txtRI.DataBindings.Add("text", ds.Tables("Myquery"), "ri")
                            txtHardness.DataBindings.Add("text", ds.Tables("Myquery"), "hardness")
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            txtSearch.Clear()

                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Error")
                    End Try
                Case 1
                    Connect()
                    Dim sql1 As String
                    Try
                        Dim searchValue As Double = Double.Parse(txtSearch.Text, System.Globalization.CultureInfo.InvariantCulture)
                        sql1 = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where sgmin <?"
                        sql1 = sql1 & " and sgmax>?"
                        sql1 = sql1 & " or sgmin=?"
                        sql1 = sql1 & " or sgmax=?" & " order by stonename"

                        da = New OleDbDataAdapter(sql1, ConnObj)
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next
                        ds.Clear()
                        da.Fill(ds, "MyQuery")


                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            txtSG.DataBindings.Add("text", ds.Tables("Myquery"), "Sgrange")
                            txtRI.DataBindings.Add("text", ds.Tables("Myquery"), "ri")
                            txtHardness.DataBindings.Add("text", ds.Tables("Myquery"), "hardness")
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            txtSearch.Clear()
                        End If

                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Error")

                    End Try
                Case 2
                    Connect()
                    Dim sql1 As String
                    Try
                        Dim searchValue As Double = Double.Parse(txtSearch.Text, System.Globalization.CultureInfo.InvariantCulture)
                        sql1 = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where rimin <?"
                        sql1 = sql1 & " and rimax>?"
                        sql1 = sql1 & " or rimin=?"
                        sql1 = sql1 & " or rimax=?" & " order by stonename"

                        da = New OleDbDataAdapter(sql1, ConnObj)
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next
                        ds.Clear()
                        da.Fill(ds, "MyQuery")

                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            txtSG.DataBindings.Add("text", ds.Tables("Myquery"), "Sgrange")
                            txtRI.DataBindings.Add("text", ds.Tables("Myquery"), "ri")
                            txtHardness.DataBindings.Add("text", ds.Tables("Myquery"), "hardness")
                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            txtSearch.Clear()

                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Error")

                    End Try
                Case 3
                    Connect()
                    Dim sql1 As String
                    Try
                        Dim searchValue As Double = Double.Parse(txtSearch.Text, System.Globalization.CultureInfo.InvariantCulture)
                        sql1 = "SELECT StoneName, Sgrange, RI , HARDNESS from allstone where hmin <?"
                        sql1 = sql1 & " and hmax>?"
                        sql1 = sql1 & " or hmin=?"
                        sql1 = sql1 & " or hmax=?" & " order by stonename"

                        da = New OleDbDataAdapter(sql1, ConnObj)
                        For i As Integer = 1 To 4
                            da.SelectCommand.Parameters.AddWithValue("?", searchValue)
                        Next


                        ds.Clear()

                        da.Fill(ds, "MyQuery")

                        If ds.Tables("Myquery").Rows.Count <> 0 Then
                            dtgSQL.DataSource = ds.Tables("Myquery")
                            With cboName
                                .DataSource = ds.Tables("Myquery")
                                .DisplayMember = "stonename"
                            End With
                            txtSG.DataBindings.Add("text", ds.Tables("Myquery"), "Sgrange")
                            txtRI.DataBindings.Add("text", ds.Tables("Myquery"), "ri")
                            txtHardness.DataBindings.Add("text", ds.Tables("Myquery"), "hardness")

                            dt = ds.Tables("Myquery")
                            bs.DataSource = dt
                            Bn.BindingSource = bs
                        Else
                            MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            txtSearch.Clear()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Error")

                    End Try

            End Select

            If ds.Tables("Myquery") IsNot Nothing AndAlso ds.Tables("Myquery").Rows.Count <> 0 Then
                With dtgSQL
                    .Columns(1).HeaderText = "S.G."
                End With
            End If
        End If
    End Sub

    Private Sub clearGrid()

        If ds.Tables("Myquery") IsNot Nothing Then ds.Tables("Myquery").Clear()
        dt = ds.Tables("Myquery")
        bs.DataSource = dt
        Bn.BindingSource = bs
        dtgSQL.DataSource = ds.Tables
        cboName.DataBindings.Clear()
        txtSG.DataBindings.Clear()
        txtRI.DataBindings.Clear()
        lblHardness.DataBindings.Clear()
        txtSearch.DataBindings.Clear()

    End Sub

    Private Sub BindingNavigatorMoveNextItem1_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveNextItem.Click
        Count1 += 1
        If Count1 >= ds1.Tables("Myquery").Rows.Count Then Count1 = 0
        cboBn2.Text = ds1.Tables("Myquery").Rows(Count1).Item("Stoneid").ToString
    End Sub

    Private Sub BindingNavigatorMovePreviousItem1_Click_1(sender As Object, e As EventArgs)
        If Bn.BindingSource.Position > 0 Then
            Count = Bn.BindingSource.Position
            BindingNavigatorMovePreviousItem1.CheckOnClick = True
            cboName.Text = ds.Tables("Myquery").Rows(Count - 1).Item("Stonename").ToString()
        End If
    End Sub

    Private Sub BindingNavigatorMoveFirstItem1_Click_1(sender As Object, e As EventArgs)
        Bn.BindingSource.MoveFirst()
        Count = Bn.BindingSource.Position
        BindingNavigatorMoveFirstItem1.CheckOnClick = True
        cboName.Text = ds.Tables("Myquery").Rows(0).Item("Stonename").ToString
    End Sub

    Private Sub BindingNavigatorMoveNextItem1_Click_1(sender As Object, e As EventArgs)
        If Bn.BindingSource.Position < Bn.BindingSource.Count - 1 Then
            Count = Bn.BindingSource.Position
            BindingNavigatorMoveNextItem1.CheckOnClick = True
            cboName.Text = ds.Tables("Myquery").Rows(Count + 1).Item("Stonename").ToString
        End If
    End Sub

    Private Sub BindingNavigatorMoveLastItem1_Click_1(sender As Object, e As EventArgs)
        Bn.BindingSource.MoveLast()
        Count = Bn.BindingSource.Position
        BindingNavigatorMoveNextItem1.CheckOnClick = True
        cboName.Text = ds.Tables("Myquery").Rows(Count).Item("Stonename").ToString
    End Sub

    Private Sub btnEnter_Click(sender As Object, e As EventArgs) Handles btnEnter.Click
        Select Case cboGo.SelectedIndex
            Case 0
                Select Case cboEnter.Text
                    Case "Length"
                        If txtLength.Enabled = True Then
                            txtLength.Text = lblDisplay.Text
                        End If

                    Case "Width"
                        txtwidth.Text = lblDisplay.Text
                    Case "Depth"
                        txtDepth.Text = lblDisplay.Text
                    Case "Min.Dia."
                        txtwidth.Text = lblDisplay.Text
                    Case "Max.Dia."
                        If txtLength.Enabled = True Then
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
                        If txtSmin.Enabled = True Then
                            txtSmin.Text = lblDisplay.Text
                        End If
                End Select
            Case 3
                Select Case cboEnter.Text
                    Case "Length"
                        If txtLength.Enabled = True Then
                            txtLength.Text = lblDisplay.Text
                        End If

                    Case "Width"
                        txtwidth.Text = lblDisplay.Text
                    Case "Depth"
                        txtDepth.Text = lblDisplay.Text
                    Case "Min.Dia."
                        txtwidth.Text = lblDisplay.Text
                    Case "Max.Dia."
                        If txtLength.Enabled = True Then
                            txtLength.Text = lblDisplay.Text
                        End If
                    Case "Diameter"
                        txtwidth.Text = lblDisplay.Text
                End Select
        End Select

    End Sub

    Private Sub NewToolStripButton1_Click(sender As Object, e As EventArgs) Handles NewToolStripButton1.Click

        ToolStripButton1.Enabled = True
        ToolStripButton2.Enabled = True
        SaveToolStripButton1.Enabled = True
        PrintToolStripButton1.Enabled = True
        btnClear_Click(sender, e)
        ToolStripButton2.Enabled = False
        Num = 0
        showReport()
        Connectr()

        Dim stDel As String
        Try

            stDel = "delete from customerusb"

            da1 = New OleDbDataAdapter(stDel, ConnObjr)
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")

            grdprint.DataSource = ds1.Tables("Myquery")


        Catch ex As Exception
            MessageBox.Show("Please contact your administrator !" & vbNewLine _
                                        & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

        setGridreport()

        Opfiles = Opfilescustomer

    End Sub
    Private Sub showReport()

        cboBn2.DataBindings.Clear()
        Dim str As String

        Connectr()
        str = "select*from customerusb"

        Try
            da1 = New OleDbDataAdapter(str, ConnObjr)
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")
            If ds1.Tables("Myquery").Rows.Count <> 0 Then
                grdprint.DataSource = ds1.Tables("Myquery")
                With cboBn2
                    .DataSource = ds1.Tables("Myquery")
                    .DisplayMember = "stoneid"
                End With
                dt1 = ds1.Tables("Myquery")
                bs1.DataSource = dt1
                Bn2.BindingSource = bs1

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error")
        End Try

    End Sub

    Private Sub showOthernew()
        cboBn2.DataBindings.Clear()
        Dim str As String
        ConnectO()
        str = "select*from customerusb"

        Try
            da1 = New OleDbDataAdapter(str, ConnObjo)
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")
            If ds1.Tables("Myquery").Rows.Count <> 0 Then
                grdprint.DataSource = ds1.Tables("Myquery")
                With cboBn2
                    .DataSource = ds1.Tables("Myquery")
                    .DisplayMember = "stoneid"
                End With
                dt1 = ds1.Tables("Myquery")
                bs1.DataSource = dt1
                Bn2.BindingSource = bs1

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error")
        End Try

    End Sub
    Private Sub ReportOther()
        cboBn2.DataBindings.Clear()

        Dim str As String

        Try
            ConnectO()
            str = "select*from customerusb"

            da1 = New OleDbDataAdapter(str, ConnObjo)
            ds1.Clear()
            da1.Fill(ds1, "Myquery")

            grdprint.DataSource = ds1.Tables("Myquery")
            If ds1.Tables("Myquery").Rows.Count <> 0 Then
                grdprint.DataSource = ds1.Tables("Myquery")
                Num = ds1.Tables("Myquery").Rows.Count
                Num1 = ds1.Tables("Myquery").Rows.Count
                With cboBn2
                    .DataSource = ds1.Tables("Myquery")
                    .DisplayMember = "stoneid"
                End With
                dt1 = ds1.Tables("Myquery")
                bs1.DataSource = dt1
                Bn2.BindingSource = bs1

            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error")
        End Try
    End Sub
    Private Sub SaveToolStripButton1_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton1.Click

        With SaveFileDialog1
            .DefaultExt = "*.mdb"
            .AddExtension = True
            .Filter = "*.mdb|*.mdb"
            If .ShowDialog = DialogResult.OK Then

                If SaveFileDialog1.FileName = Opfiles Then
                    Exit Sub
                ElseIf SaveFileDialog1.FileName = Opfilescustomer Or SaveFileDialog1.FileName = Opfilesgemstone Then
                    MessageBox.Show("Unable to save in this file", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    If Check = 0 Then
                        My.Computer.FileSystem.CopyFile(Opfilescustomer, SaveFileDialog1.FileName, True)
                    Else
                        My.Computer.FileSystem.CopyFile(Opfiles, SaveFileDialog1.FileName, True)

                    End If
                    Opfiles = SaveFileDialog1.FileName
                End If
            Else
                ' A cancelled dialog keeps the last save's name; the open file stays as it is.
                Exit Sub
            End If

            If Not .FileName = "" Then
                If Not .FileName = Opfilescustomer Then
                    Opfiles = SaveFileDialog1.FileName
                    ReportOther()
                Else
                    Opfiles = SaveFileDialog1.FileName
                    showReport()
                End If
            End If

        End With

    End Sub
    Private Sub BindingNavigatorMoveLastItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveLastItem.Click
        Count1 = ds1.Tables("Myquery").Rows.Count - 1
        cboBn2.Text = ds1.Tables("Myquery").Rows(Count1).Item("Stoneid").ToString

    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        Count1 = 0
        cboBn2.Text = ds1.Tables("Myquery").Rows(0).Item("Stoneid").ToString

    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        Count1 -= 1
        'เซ็ค จำนวนเรคคอร์ดปัจจุบัน
        If Count1 < 0 Then
            Count1 = ds1.Tables("Myquery").Rows.Count - ds1.Tables("Myquery").Rows.Count

        End If
        cboBn2.Text = ds1.Tables("Myquery").Rows(Count1).Item("Stoneid").ToString
    End Sub

    Private Sub PrintToolStripButton1_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton1.Click
        Form1.Show()

    End Sub
End Class
