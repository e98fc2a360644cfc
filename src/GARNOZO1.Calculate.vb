' Runs the two calculations behind the form's Calculate button: a carat weight and price from a
' stone's measurements, or, working backwards from a known weight, a value that is then looked up
' against the sgmin/sgmax columns of the allstone table. Both paths read the size, price and
' weight text boxes into shared fields such as Length, Depth, Maxdia and Mindia, then choose a
' constant by gem and shape index. The weight path runs two shape tables, shows a range when the
' two results fall in set bands, and fills dtgShow from the table through Connect, da, ds and
' ConnObj. Text comparison makes the cboGem.Text tests below match regardless of letter case.
Option Compare Text

Imports System.Diagnostics.CodeAnalysis
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.OleDb


Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the button click; cboGo.SelectedIndex picks the path. Indexes 0 and 3 compute weight
    ''' and price from dimensions, index 1 estimates from weight, and any other index does nothing
    ''' after the fields are read.
    ''' </summary>
    Private Sub btnCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCal.Click
        ' Reads SGAV once into a local. The dimension formulas multiply by it; the weight-estimate
        ' formulas leave it out.
        Dim sgg As Double = SGAV
        ' Each field is assigned only when its box is non-empty, so a blank box leaves the value
        ' from an earlier click in place. The empty-box checks further down stop the calculation
        ' before a stale value can be used.
        If Not txtSize2.Text = "" Then
            Diameter = txtSize2.Text
        End If

        '** Collect Length **
        If Not txtSize1.Text = "" Then
            Length = txtSize1.Text
        End If

        ' A local Double read from the same box as Diameter, so the rectangular formulas use it
        ' while the round formulas use Diameter.
        Dim Width2 As Double
        If Not txtSize2.Text = "" Then
            Width2 = txtSize2.Text
        End If

        '** Collect Depth **
        If Not txtSize3.Text = "" Then
            Depth = txtSize3.Text
        End If

        '** Collect USD/ct. **
        If Not txtUsd.Text = "" Then
            Usd = txtUsd.Text
        End If

        ' *** Maxdia & Mindia ****
        If Not txtSize1.Text = "" Then
            Maxdia = txtSize1.Text
        End If
        If Not txtSize2.Text = "" Then
            Mindia = txtSize2.Text
        End If

        ' Shape indexes that have no Case below leave weightDimension at 0, so the weight and
        ' price boxes then show 0.
        Select Case cboGo.SelectedIndex
            Case 0, 3 'Calculate Carat Weight by dimension
                Dim weightDimension As Double
                Dim casePrice As Double
                ' Diamond has no Case for shape indexes 0 and 1, so those shapes give a weight of
                ' 0 for this gem.
                If cboGem.Text = "Diamond" Then

                    Select Case cboShape.SelectedIndex
                        Case 2
                            ' Each shape checks that its boxes are filled before it calculates.
                            ' CalClick_Fn is called on both the warning path and the calculating
                            ' path.
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                ' Worked case: Depth 3, Length 5, Width2 4 and sgg 3.52 give 60 ×
                                ' 3.52 × 0.0017 = 0.35904. This shows as 0.36 ct.
                                weightDimension = Depth * Length * Width2 * sgg * 0.0017
                            End If

                        Case 3
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.001581
                            End If

                        Case 4
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                ' The raw box texts are compared before the formula runs. The
                                ' first size must be at least the second; otherwise a warning is
                                ' shown and the handler ends without writing a result.
                                If CDbl(txtSize1.Text) < CDbl(txtSize2.Text) Then
                                    MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Squares the mean of the two diameters. With Maxdia 6, Mindia
                                    ' 5 and Depth 3, this gives 5.5² × 3 = 90.75 before sgg and
                                    ' the constant are applied.
                                    weightDimension = Depth * (((Maxdia + Mindia) / 2) * ((Maxdia + Mindia) / 2)) * sgg * 0.00177
                                End If

                            End If
                        Case 5
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.00168
                            End If

                        Case 6
                            ' The round-shape case checks only boxes 2 and 3, because the formula
                            ' uses Diameter (box 2) squared and never reads box 1.
                            If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Diameter * Diameter * Depth * sgg * 0.001732
                            End If

                        Case 7
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.002501
                            End If


                        Case 8
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.002516
                            End If


                    End Select

                ElseIf cboGem.Text = "Moissanite" Then

                    ' Moissanite skips the shape choice and always uses the round formula with the
                    ' same constant as diamond shape 6.
                    If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                        MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        CalClick_Fn()
                        Exit Sub
                    Else
                        CalClick_Fn()
                        weightDimension = Diameter * Diameter * Depth * sgg * 0.001732
                    End If

                Else
                    ' Any other gem text uses its own set of constants for shapes 0 to 8,
                    ' including shapes 0 and 1, which diamond does not have.
                    Select Case cboShape.SelectedIndex
                        Case 0
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.0024
                            End If


                        Case 1
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.00265
                            End If

                        Case 2
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.001866
                            End If


                        Case 3
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.00195
                            End If


                        Case 4
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                If CDbl(txtSize1.Text) < CDbl(txtSize2.Text) Then
                                    MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' The mean-diameter formula again, but with this table's
                                    ' constant in place of the diamond one.
                                    weightDimension = Depth * (((Maxdia + Mindia) / 2) * ((Maxdia + Mindia) / 2)) * sgg * 0.00208
                                End If

                            End If
                        Case 5
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.001889
                            End If

                        Case 6
                            If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                ' The round formula for these gems uses 0.001909, not the 0.001732
                                ' used for diamond and moissanite.
                                weightDimension = Diameter * Diameter * Depth * sgg * 0.001909
                            End If

                        Case 7
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.002618
                            End If


                        Case 8
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                CalClick_Fn()
                                Exit Sub
                            Else
                                CalClick_Fn()
                                weightDimension = Depth * Length * Width2 * sgg * 0.002655
                            End If


                    End Select

                End If
                ' The weight is rounded to two places before the price is worked out, so the price
                ' follows the shown weight. At 0.36 ct and a price of 1000 per ct, the price is
                ' 360.
                txtCweight.Text = Math.Round(weightDimension, 2)
                ' txtUsd.Text is converted to a number by the multiplication. The earlier empty
                ' check keeps this from running on a blank box.
                casePrice = Math.Round(weightDimension, 2) * txtUsd.Text
                txtCprice.Text = Math.Round(casePrice, 2)

            Case 1 '      ----Estimate from Weight----
                ' Weight is required for every shape here, so it is checked once before any
                ' shape-specific check.
                If txtSweight.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CalClick_Fn2()
                    Exit Sub
                Else
                    CalClick_Fn2()
                End If
                Dim WEIGHT As Double
                Dim estiDimension As Double
                ' The text is converted to Double on assignment.
                WEIGHT = txtSweight.Text


                ' First pass, using the diamond constants without sgg: weight divided by the
                ' shape's volume term. Shapes 0 and 1 have no Case, so for them estiDimension
                ' stays 0 and the saved copy below is 0.
                Select Case cboSshape.SelectedIndex
                    Case 2
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            ' Worked case: weight 0.36 with Depth 3, Length 5 and Width2 4 gives
                            ' 0.36 / (60 × 0.0017) ≈ 3.529. This is kept as 3.53.
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.0017)
                        End If

                    Case 3
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.001581)
                        End If


                    Case 4
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            If CDbl(txtSize1.Text) < CDbl(txtSize2.Text) Then
                                MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                estiDimension = WEIGHT / (Depth * (((Maxdia + Mindia) / 2) * ((Maxdia + Mindia) / 2)) * 0.00177)
                            End If
                        End If


                    Case 5
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.00168)
                        End If

                    Case 6
                        If txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Diameter * Diameter * Depth * 0.001732)
                        End If

                    Case 7
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.002501)
                        End If

                    Case 8
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.002516)
                        End If

                End Select

                Dim estiDimension_temp As Double
                ' Saves the rounded first-pass result before the second pass overwrites
                ' estiDimension. The band tests and the SQL choice below read this saved value.
                estiDimension_temp = Math.Round(estiDimension, 2)
                ' Second pass, using the other-gem constants. This result replaces estiDimension,
                ' so it is the value shown and the value bound to the query.
                Select Case cboSshape.SelectedIndex
                    Case 0
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.0024)
                        End If
                    Case 1
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.00265)
                        End If

                    Case 2
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            ' Continuing the worked case: 0.36 / (60 × 0.001866) ≈ 3.215, which
                            ' rounds to 3.22.
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.001866)
                        End If

                    Case 3
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.00195)
                        End If

                    Case 4
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            If CDbl(txtSize1.Text) < CDbl(txtSize2.Text) Then
                                MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                estiDimension = WEIGHT / (Depth * (((Maxdia + Mindia) / 2) * ((Maxdia + Mindia) / 2)) * 0.00208)
                            End If

                        End If
                    Case 5
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.001889)
                        End If
                    Case 6
                        If txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            CalClick_Fn2()
                            Exit Sub
                        Else
                            CalClick_Fn2()
                            ' Only this case calls CalClick_Fn2 again inside the shape switch; the
                            ' other cases rely on the call made after the weight check.
                            estiDimension = WEIGHT / (Diameter * Diameter * Depth * 0.001909)
                        End If
                    Case 7
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.002618)
                        End If


                    Case 8
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            estiDimension = WEIGHT / (Depth * Length * Width2 * 0.002655)
                        End If
                End Select


                estiDimension = Math.Round(estiDimension, 2)
                ' Str puts a leading space before a non-negative number, so the box reads " 3.22"
                ' unless a range replaces it below.
                txtCweight.Text = Str(estiDimension)

                ' When the first-pass value is in the 3.48–3.56 band, both results are shown as a
                ' low-high range. In the worked case with shape 2 this gives "3.22-3.53".
                If estiDimension_temp >= 3.48 And estiDimension_temp <= 3.56 Then
                    If cboSshape.SelectedIndex <> 0 Or Not cboSshape.SelectedIndex = 1 Then
                        If estiDimension < estiDimension_temp Then
                            txtCweight.Text = estiDimension & "-" & estiDimension_temp
                        Else
                            txtCweight.Text = estiDimension_temp & "-" & estiDimension
                        End If
                    End If
                ElseIf estiDimension_temp >= 3.17 And estiDimension_temp <= 3.24 Then
                    If cboSshape.SelectedIndex = 6 Then
                        If estiDimension < estiDimension_temp Then
                            txtCweight.Text = estiDimension & "-" & estiDimension_temp
                        Else
                            txtCweight.Text = estiDimension_temp & "-" & estiDimension
                        End If
                    Else
                        estiDimension = Math.Round(estiDimension, 2)
                        txtCweight.Text = Str(estiDimension)
                    End If

                Else
                    estiDimension = Math.Round(estiDimension, 2)
                    txtCweight.Text = Str(estiDimension)
                End If

                ' The weight path has no price, so the price box and its labels are hidden and the
                ' estimate group is brought forward.
                txtCprice.Visible = False
                lblCprice.Visible = False
                lblCp.Visible = False
                lblCct.Visible = False

                gbReport.Hide()
                gbDic.Hide()
                gbShape.Hide()
                gbEst.Show()


                'Shape & Sg and Gem Info 
                Call Connect()
                ' Clears the previous query result before the new fill, so the grid does not keep
                ' rows from an earlier click.
                ds.Tables.Clear()
                dtgShow.DataSource = ds.Tables

                Try
                    Dim SQL As String
                    ' The WHERE clause depends on the shape and on the first-pass band. Shape 6
                    ' has three choices keyed to the two bands.
                    If cboSshape.SelectedIndex = 6 Then
                        SQL = "SELECT StoneName, SgAverage, RI , HARDNESS from allstone where"
                        If estiDimension_temp >= 3.17 And estiDimension_temp <= 3.24 Then
                            SQL &= " stonename ='moissanite' or not stonename='diamond'"

                        ElseIf estiDimension_temp >= 3.48 And estiDimension_temp <= 3.56 Then
                            SQL &= " stonename='diamond' or  not stonename ='moissanite'"
                        Else
                            SQL &= " not stonename='diamond' and  not stonename ='moissanite'"
                        End If

                        SQL &= " and sgmin <= ?"
                        SQL &= " and sgmax >= ?"
                        SQL &= " order by stonename"

                    ElseIf cboSshape.SelectedIndex = 0 Or cboSshape.SelectedIndex = 1 Then
                        SQL = "SELECT StoneName, SgAverage, RI , HARDNESS from allstone where"

                        SQL &= " not stonename='moissanite' and  not stonename ='diamond'"
                        SQL &= " and sgmin <= ?"
                        SQL &= " and sgmax >= ?"
                        SQL &= " order by stonename"

                    Else
                        SQL = "SELECT StoneName, SgAverage, RI , HARDNESS from allstone where"
                        ' Other shapes test only the 3.48–3.56 band when choosing the clause.
                        If estiDimension_temp >= 3.48 And estiDimension_temp <= 3.56 Then
                            SQL &= " stonename='diamond' or  not stonename ='moissanite'"
                        Else
                            SQL &= " not stonename='diamond' and  not stonename ='moissanite'"
                        End If

                        SQL &= " and sgmin <= ?"
                        SQL &= " and sgmax >= ?"
                        SQL &= " order by stonename"

                    End If
                    da = New OleDbDataAdapter(SQL, ConnObj)
                    ' OleDb binds "?" markers by position, not by name, so the order of these two
                    ' calls matters. Both receive the same value, which asks for rows whose
                    ' sgmin–sgmax range contains the second-pass result.
                    da.SelectCommand.Parameters.AddWithValue("sgmin", estiDimension)
                    da.SelectCommand.Parameters.AddWithValue("sgmax", estiDimension)

                    ds.Clear()
                    ' Fills under "MyQuery" and reads back as "Myquery". DataSet table lookup
                    ' accepts this case difference when only one table has that name.
                    da.Fill(ds, "MyQuery")
                    If ds.Tables("Myquery").Rows.Count <> 0 Then
                        dtgShow.DataSource = ds.Tables("Myquery")
                        With dtgShow
                            ' Column 1 is SgAverage, the second field in the SELECT list, so its
                            ' header is renamed.
                            .Columns(1).HeaderText = "S.G.Average"
                        End With
                    Else

                        ' When no row matches, the form switches to the shape group and reruns the
                        ' shape-combo handler with the same sender and arguments before telling
                        ' the user.
                        gbReport.Hide()
                        gbDic.Hide()
                        gbEst.Hide()
                        gbShape.Show()
                        cboSshape_SelectedIndexChanged(sender, e)

                        MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If


                Catch EX As Exception
                    ' The Try covers only the query work; any failure there shows the full
                    ' exception text and leaves the grid as it was after the clear.
                    MessageBox.Show(EX.ToString, "Error")
                End Try

        End Select
    End Sub
End Class
