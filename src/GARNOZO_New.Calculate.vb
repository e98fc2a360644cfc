' Handles the calculate button in two modes chosen by ButtonClickState. In modes 0 and 3 it turns
' a stone's three measurements and a specific gravity into an estimated weight and price. In mode
' 1 it works backwards from measurements and a known weight to a specific gravity, then lists
' stones from the allstone table whose gravity range contains it. Measurements always come from
' txtSize1 to txtSize3 and are copied into shared fields before any shape branch reads them, so
' those copies must stay ahead of the Select. Each shape branch uses its own factor, and the gem
' combo picks one of three rules: a diamond factor table, a single moissanite formula, or a table
' for all other gems. Option Compare Text makes every string comparison here ignore case,
' including the gem names and the empty-box checks.
Option Compare Text

Imports System.Data.OleDb

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every validation failure shows a message box and leaves with Exit Sub, so that path writes
    ''' no result box. Any ButtonClickState other than 0, 1 or 3 only refreshes the shared size
    ''' fields and then returns.
    ''' </summary>
    Private Sub btnCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCal.Click
        ' dsp holds the estimated weight in modes 0 and 3, and dsgcal holds the computed gravity
        ' in mode 1. Width is local, but Diameter, Length, Depth, Maxdia, Mindia and Usd are not
        ' declared here, so they keep their last values between clicks.
        Dim dsp As Double, Width As Double, lprice As Double, dsgcal As Double, normalized_SGAV As Double, SWeight As Double

        ' Val reads only '.' as a decimal point, so in a culture that uses ',' the text "3,52"
        ' would read as 3. Swapping the separator first makes it read as 3.52. Text that is not a
        ' number gives 0 and raises no error.
        If decimalSeparator <> "." Then
            normalized_SGAV = Val(SGAV.Replace(decimalSeparator, ".")) 'normalize for CultureInfo.CurrentCulture
        Else
            normalized_SGAV = Val(SGAV) 'normalize for CultureInfo.CurrentCulture
        End If


        ' Mode 1 takes its sizes from the txtGESize boxes. Copying them into txtSize1 to txtSize3
        ' lets every later check and formula read the same three boxes in all modes.
        If ButtonClickState = 1 Then
            txtSize1.Text = txtGESize1.Text
            txtSize2.Text = txtGESize2.Text
            txtSize3.Text = txtGESize3.Text
        End If


        ' An empty box leaves its field at the previous value, but each branch below rejects an
        ' empty box it needs before it calculates. txtSize2 feeds Diameter, Width and Mindia, and
        ' txtSize1 feeds both Length and Maxdia, so one set of three boxes serves rectangular,
        ' round and two-diameter shapes. Width is a Double, so its conversion follows the current
        ' culture and throws for text that is not a number.
        If txtSize2.Text <> "" Then Diameter = txtSize2.Text
        If txtSize1.Text <> "" Then Length = txtSize1.Text
        If txtSize2.Text <> "" Then Width = txtSize2.Text
        If txtSize3.Text <> "" Then Depth = txtSize3.Text
        If txtUsd.Text <> "" Then Usd = txtUsd.Text
        If txtSize1.Text <> "" Then Maxdia = txtSize1.Text
        If txtSize2.Text <> "" Then Mindia = txtSize2.Text

        ' Cases 0 and 3 estimate weight and price from the gravity in SGAV, and case 1 derives the
        ' gravity from a weight.
        Select Case ButtonClickState
            Case 0, 3
                ' Diamond has cases for shape indices 2 to 8 only. At index 0 or 1 no branch runs,
                ' CalClick_Fn is not called, dsp stays 0, and a weight of 0 is written.
                If cboGem.Text = "Diamond" Then
                    Select Case cboShape.SelectedIndex
                        Case 2
                            ' CalClick_Fn runs on both the failure path and the success path, so
                            ' its effect happens whether or not the calculation goes ahead.
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' The weight is the product of the three sizes, the gravity and a
                                ' per-shape factor. For example, depth 3, length 6, width 4 and
                                ' gravity 3.52 give 72 × 3.52 = 253.44, and × 0.0017 that is
                                ' 0.4308, shown as 0.43.
                                dsp = Depth * Length * Width * normalized_SGAV * 0.0017
                            End If
                        Case 3
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.001581
                            End If
                        Case 4
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' txtSize1 is the larger diameter and txtSize2 the smaller. If the
                                ' first is below the second, the sub returns after CalClick_Fn has
                                ' already run, so the result boxes keep their old values.
                                If CType(txtSize1.Text, Double) < CType(txtSize2.Text, Double) Then
                                    MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                ' The stone is treated as round, using the mean of the two
                                ' diameters. Maxdia 7 and Mindia 5 give (7 + 5) / 2 = 6, squared
                                ' to 36, which is then multiplied by Depth, the gravity and
                                ' 0.00177.
                                dsp = Depth * ((Maxdia + Mindia) / 2 * ((Maxdia + Mindia) / 2)) * normalized_SGAV * 0.00177

                            End If
                        Case 5
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.00168
                            End If
                        Case 6
                            ' Only txtSize2 and txtSize3 are required here, because this formula
                            ' squares Diameter (taken from txtSize2) and uses Depth. txtSize1 may
                            ' stay empty.
                            If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' Diameter 6.5, depth 4 and gravity 3.52 give 42.25 × 4 × 3.52 =
                                ' 594.88, and × 0.001732 that is 1.0303, shown as 1.03.
                                dsp = Diameter * Diameter * Depth * normalized_SGAV * 0.001732
                            End If
                        Case 7
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.002501
                            End If
                        Case 8
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.002516
                            End If
                    End Select
                ElseIf cboGem.Text = "Moissanite" Then
                    ' Moissanite ignores the shape combo and always uses the diameter-squared
                    ' formula, with the same factor as diamond shape index 6, so txtSize1 is not
                    ' needed.
                    If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                        MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Call CalClick_Fn()
                        Exit Sub
                    Else
                        Call CalClick_Fn()
                        dsp = Diameter * Diameter * Depth * normalized_SGAV * 0.001732
                    End If
                Else
                    ' All other gems have a case for every shape index from 0 to 8, and their
                    ' factors differ from the diamond factors for the same index.
                    Select Case cboShape.SelectedIndex
                        Case 0
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' The same volume-times-gravity rule as the diamond branch, with
                                ' this table's factor. The three sizes 3, 6 and 4 with gravity
                                ' 2.65 give 72 × 2.65 × 0.0024 = 0.4579, shown as 0.46.
                                dsp = Depth * Length * Width * normalized_SGAV * 0.0024
                            End If
                        Case 1
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.00265
                            End If
                        Case 2
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.001866
                            End If
                        Case 3
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.00195
                            End If
                        Case 4
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' Same diameter-order check as the diamond two-diameter shape. On
                                ' failure the result boxes keep their previous text.
                                If CType(txtSize1.Text, Double) < CType(txtSize2.Text, Double) Then
                                    MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                ' This uses the mean-diameter rule again, but with 0.00208 in
                                ' place of the diamond's 0.00177.
                                dsp = Depth * ((Maxdia + Mindia) / 2 * ((Maxdia + Mindia) / 2)) * normalized_SGAV * 0.00208
                            End If
                        Case 5
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.001889
                            End If
                        Case 6
                            ' As in the diamond table, index 6 needs only the diameter box and the
                            ' depth box.
                            If txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                ' The factor is 0.001909 here and 0.001732 for diamond and
                                ' moissanite, so the same sizes and gravity give a larger weight
                                ' for other gems.
                                dsp = Diameter * Diameter * Depth * normalized_SGAV * 0.001909
                            End If
                        Case 7
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.002618
                            End If
                        Case 8
                            If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtUsd.Text = "" Then
                                MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Call CalClick_Fn()
                                Exit Sub
                            Else
                                Call CalClick_Fn()
                                dsp = Depth * Length * Width * normalized_SGAV * 0.002655
                                ' Writes the inputs to console output only; the form does not
                                ' change.
                                Console.WriteLine($"Depth: {Depth}, Length: {Length}, Width: {Width}, Sg: {normalized_SGAV}")


                            End If
                    End Select
                End If

                ' The weight is rounded to two places before pricing, so the price is the
                ' displayed weight times the amount in txtUsd. For example, 0.43 × 1000 = 430. Any
                ' '.' in the text is replaced with decimalSeparator for display.
                txtCweight.Text = CStr(Math.Round(dsp, 2)).Replace(".", decimalSeparator)
                ' txtUsd.Text is converted to a number implicitly at this multiplication.
                lprice = Math.Round(dsp, 2) * txtUsd.Text
                txtCprice.Text = CStr(Math.Round(lprice, 2)).Replace(".", decimalSeparator)


            Case 1
                ' txtSweight is required for every shape; its value is held in SWeight.
                If txtSweight.Text = "" Then
                    MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' CalClick_Fn2 runs on both the failure path and the success path, like
                    ' CalClick_Fn in the weight mode.
                    Call CalClick_Fn2()
                    Exit Sub
                Else
                    Call CalClick_Fn2()
                    SWeight = txtSweight.Text
                End If

                ' The first pass inverts the diamond weight formula with the diamond factor table:
                ' gravity = weight / (sizes × factor). Only indices 2 to 8 have a case, so for 0
                ' and 1 dsgcal stays 0.
                Select Case cboSshape.SelectedIndex
                    Case 2
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then

                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            ' Weight 0.43 with sizes 3, 6 and 4 gives 0.43 / (72 × 0.0017) = 0.43
                            ' / 0.1224 = 3.513, which rounds to 3.51.
                            dsgcal = SWeight / (Depth * Length * Width * 0.0017)
                        End If
                    Case 3
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.001581)
                        End If
                    Case 4
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            ' txtSize1 must hold the larger diameter, as in the weight
                            ' calculation; otherwise nothing is computed.
                            If CType(txtSize1.Text, Double) < CType(txtSize2.Text, Double) Then
                                MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                            ' The divisor is the mean-diameter product: sizes 7, 5 and depth 4
                            ' give 6 × 6 × 4 × 0.00177 = 0.2549.
                            dsgcal = SWeight / (Depth * ((Maxdia + Mindia) / 2 * ((Maxdia + Mindia) / 2)) * 0.00177)
                        End If
                    Case 5
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else

                            dsgcal = SWeight / (Depth * Length * Width * 0.00168)
                        End If
                    Case 6
                        If txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            ' Only the diameter box and the depth box are checked, because
                            ' txtSize1 does not enter this divisor.
                            dsgcal = SWeight / (Diameter * Diameter * Depth * 0.001732)
                        End If
                    Case 7
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else

                            dsgcal = SWeight / (Depth * Length * Width * 0.002501)
                        End If
                    Case 8
                        ' txtSweight is not re-checked for emptiness here, because the check
                        ' before this Select already returned when it was empty.
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.002516)
                        End If
                End Select
                ' SGCALavg keeps the rounded diamond-factor gravity before the second pass
                ' overwrites dsgcal. For indices 0 and 1 it is 0.
                Dim SGCALavg As Double
                SGCALavg = Math.Round(dsgcal, 2)

                ' The second pass recomputes dsgcal from the same inputs with the other-gem factor
                ' table, so each shape from 2 to 8 now has two gravities. Indices 2 to 8 already
                ' returned on empty or zero input, so these checks matter mainly for indices 0 and
                ' 1.
                Select Case cboSshape.SelectedIndex
                    Case 0
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.0024)
                        End If
                    Case 1
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.00265)
                        End If
                    Case 2
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            ' With the earlier example, 0.43 / (72 × 0.001866) = 0.43 / 0.134352 =
                            ' 3.2006, which rounds to 3.2, below the 3.51 from the first pass.
                            dsgcal = SWeight / (Depth * Length * Width * 0.001866)
                        End If
                    Case 3
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.00195)
                        End If
                    Case 4
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            If CType(txtSize1.Text, Double) < CType(txtSize2.Text, Double) Then
                                MessageBox.Show("Min.Dia. should not be more than Max.Dia.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                            dsgcal = SWeight / (Depth * ((Maxdia + Mindia) / 2 * ((Maxdia + Mindia) / 2)) * 0.00208)
                        End If
                    Case 5
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.001889)
                        End If
                    Case 6
                        If txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' For index 6 alone, CalClick_Fn2 runs again on the empty-box path and
                            ' the success path, after the run before the first pass.
                            Call CalClick_Fn2()
                            Exit Sub
                        ElseIf CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            Call CalClick_Fn2()
                            ' The divisor uses 0.001909, against 0.001732 in the first pass, so
                            ' the second gravity for the same inputs is lower.
                            dsgcal = SWeight / (Diameter * Diameter * Depth * 0.001909)
                        End If
                    Case 7
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.002618)
                        End If
                    Case 8
                        If txtSize1.Text = "" Or txtSize2.Text = "" Or txtSize3.Text = "" Or txtSweight.Text = "" Then
                            MessageBox.Show("Please insert all value", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        ElseIf CDbl(txtSize1.Text) = 0 Or CDbl(txtSize2.Text) = 0 Or CDbl(txtSize3.Text) = 0 Or CDbl(txtSweight.Text) = 0 Then
                            MessageBox.Show("Value should not be 0", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            dsgcal = SWeight / (Depth * Length * Width * 0.002655)
                        End If
                End Select
                ' The rounding to two places fixes the value that the display and the SQL filter
                ' below both use.
                dsgcal = Math.Round(dsgcal, 2)
                Console.WriteLine($"SGCAL before: {dsgcal}")

                ' Str always writes '.' as the decimal point and puts a space before a
                ' non-negative number, so the culture separator is put in here. The branches below
                ' may replace this text with a range.
                txtCweight.Text = Str(dsgcal).Replace(".", decimalSeparator)

                ' When the diamond-factor gravity is between 3.48 and 3.56, the box shows both
                ' gravities as "low-high". For example, 3.51 and 3.2 give "3.2-3.51". SGCALavg is
                ' 0 for indices 0 and 1, so only indices 2 to 8 reach this branch.
                If SGCALavg >= 3.48 And SGCALavg <= 3.56 Then
                    If cboSshape.SelectedIndex <> 0 Or Not (cboSshape.SelectedIndex = 1) Then
                        If dsgcal < SGCALavg Then
                            txtCweight.Text = CStr(dsgcal).Replace(".", decimalSeparator) & "-" & CStr(SGCALavg).Replace(".", decimalSeparator)
                        Else
                            txtCweight.Text = CStr(SGCALavg).Replace(".", decimalSeparator) & "-" & CStr(dsgcal).Replace(".", decimalSeparator)
                        End If
                    End If
                ElseIf SGCALavg >= 3.17 And SGCALavg <= 3.24 Then
                    ' In the 3.17 to 3.24 band only shape index 6 gets a range; other shapes show
                    ' the single second-pass gravity.
                    If cboSshape.SelectedIndex = 6 Then
                        If dsgcal < SGCALavg Then
                            txtCweight.Text = CStr(dsgcal).Replace(".", decimalSeparator) & "-" & CStr(SGCALavg).Replace(".", decimalSeparator)

                        Else
                            txtCweight.Text = CStr(SGCALavg).Replace(".", decimalSeparator) & "-" & CStr(dsgcal).Replace(".", decimalSeparator)
                        End If
                    Else
                        dsgcal = Math.Round(dsgcal, 2)
                        txtCweight.Text = Str(dsgcal).Replace(".", decimalSeparator)

                    End If
                Else
                    ' Outside both bands, the box shows only the rounded second-pass gravity.
                    dsgcal = Math.Round(dsgcal, 2)
                    txtCweight.Text = Str(dsgcal).Replace(".", decimalSeparator)

                End If

                ' Mode 1 produces a gravity rather than a price, so the price box and its labels
                ' are hidden and the estimate group replaces the others.
                txtCprice.Visible = False
                lblCprice.Visible = False
                lblCp.Visible = False
                lblCct.Visible = False

                gbReport.Hide()
                gbDic.Hide()

                gbShape.Hide()
                gbEst.Show()

                ' Connect runs before ConnObj is passed to the adapter. Clearing the tables and
                ' unbinding the grid keeps the earlier result from mixing with the new one.
                Connect()
                ds.Tables.Clear()
                dtgShow.DataSource = Nothing
                Try
                    Dim strSQL$
                    ' Each query reads name, average gravity, RI and hardness from allstone for
                    ' stones whose sgmin to sgmax range holds dsgcal, ordered by name; only the
                    ' name clause changes. Index 6 picks its name clause from the same two bands
                    ' as the display code. Indices 0 and 1 always use the clause that names
                    ' neither diamond nor moissanite. The other indices choose only between the
                    ' 3.48 to 3.56 clause and that one.
                    If cboSshape.SelectedIndex = 6 Then
                        strSQL = "SELECT StoneName, SgAverage, RI , HARDNESS" & " from allstone" & " where"
                        If SGCALavg >= 3.17 And SGCALavg <= 3.24 Then
                            strSQL = strSQL & " stonename ='moissanite' or not stonename='diamond'"
                        ElseIf SGCALavg >= 3.48 And SGCALavg <= 3.56 Then
                            strSQL = strSQL & " stonename='diamond' or  not stonename ='moissanite'"
                        Else
                            strSQL = strSQL & " not stonename='diamond' and  not stonename ='moissanite'"
                        End If
                        ' ToString follows the current culture, so the separator is turned back
                        ' into '.' to make a numeric literal in the SQL text. For example, "3,2"
                        ' becomes "3.2".
                        strSQL = strSQL & " and sgmin <=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " and sgmax >=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " order by stonename"
                    ElseIf cboSshape.SelectedIndex = 0 Or cboSshape.SelectedIndex = 1 Then
                        strSQL = "SELECT StoneName, SgAverage, RI , HARDNESS" & " from allstone" & " where"

                        strSQL = strSQL & " not stonename='moissanite' and  not stonename ='diamond'"
                        strSQL = strSQL & " and sgmin <=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " and sgmax >=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " order by stonename"
                    Else
                        strSQL = "SELECT StoneName, SgAverage, RI , HARDNESS" & " from allstone" & " where"
                        If SGCALavg >= 3.48 And SGCALavg <= 3.56 Then
                            strSQL = strSQL & " stonename='diamond' or  not stonename ='moissanite'"
                        Else
                            strSQL = strSQL & " not stonename='diamond' and  not stonename ='moissanite'"
                        End If
                        strSQL = strSQL & " and sgmin <=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " and sgmax >=" & dsgcal.ToString.Replace(decimalSeparator, ".")
                        strSQL = strSQL & " order by stonename"

                    End If
                    ' The adapter is rebuilt on each click from the freshly assembled SQL text.
                    da = New OleDbDataAdapter(strSQL, ConnObj)

                    ' Fill creates the "MyQuery" table in ds on the first call and adds to it on
                    ' later calls, so the Clear before it removes rows from the earlier click.
                    ds.Clear()
                    da.Fill(ds, "MyQuery")

                    ' The first column is StoneName, so Concat becomes the names joined by "; ".
                    ' Rows A, B and C give "A; B; C". Concat is not declared here, so the string
                    ' is still available after the sub returns.
                    If ds.Tables("MyQuery").Rows.Count <> 0 Then
                        Concat = ds.Tables("MyQuery").Rows(0).Item(0).ToString

                        For index As Integer = 1 To ds.Tables("MyQuery").Rows.Count - 1
                            Concat += "; " & ds.Tables("MyQuery").Rows(index).Item(0).ToString
                        Next index
                        Console.WriteLine(Concat)
                        ' DataTableCollection matches "Myquery" without regard to case when no
                        ' table has that exact casing, so this binds the table filled above.
                        dtgShow.DataSource = ds.Tables("Myquery")
                        With dtgShow
                            ' Column 1 is SgAverage, the second field in the SELECT list.
                            .Columns(1).HeaderText = "S.G. Average"
                        End With

                    Else
                        ' When nothing matches, the form goes back to the shape group and reruns
                        ' the shape combo handler with this click's sender and arguments, then
                        ' reports that nothing was found.
                        gbReport.Hide()
                        gbDic.Hide()
                        gbEst.Hide()
                        gbShape.Show()
                        Call cboSshape_SelectedIndexChanged(sender, e)
                        MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                Catch ex As Exception
                    ' Any exception while building, filling or binding is shown in full instead of
                    ' ending the program, and the estimate group stays visible.
                    MessageBox.Show(ex.ToString, "Error")
                End Try
        End Select
    End Sub

End Class
