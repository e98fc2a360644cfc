' Keeps the form's size boxes paired and validated. Each TextChanged handler rejects the decimal
' mark that differs from decimalSeparator and any text IsNumeric refuses, then copies the accepted
' text into a partner box. txtSize1, txtSize2 and txtSize3 feed txtLength, txtwidth and txtDepth.
' txtGESize1 feeds txtSdia, txtGESize2 and txtGESize3 feed txtSmin and txtSdepth, and those two
' write back to txtGESize2 and txtGESize3 when ButtonClickState is 1, otherwise to txtSize2 and
' txtSize3. Clearing a box re-enters its own handler with empty text, so emptiness spreads along
' the same chain. CalClick_Fn and CalClick_Fn2 color enabled empty boxes with ColorEn and the rest
' with ColorDe, and leave focus on one empty box.
Option Compare Text

Imports Microsoft.Office.Interop

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty text clears txtLength so the pair stays in step. A rejected entry is cleared, which
    ''' raises this handler again with empty text and so empties txtLength too. For example, with
    ''' decimalSeparator ",", typing "2." shows the warning and clears txtSize1, and that second
    ''' pass clears txtLength.
    ''' </summary>
    Private Sub txtSize1_TextChanged(sender As Object, e As EventArgs) Handles txtSize1.TextChanged
        If txtSize1.Text = "" Then
            txtLength.Clear()
        Else
            ' The other decimal mark is rejected before IsNumeric is consulted. Exit Sub ends this
            ' pass because Clear has already re-run the handler with empty text.
            If decimalSeparator = "," Then
                If txtSize1.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize1.Clear()
                    Exit Sub
                End If
            Else
                If txtSize1.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize1.Clear()
                    Exit Sub
                End If
            End If
            ' Text that IsNumeric refuses is wiped completely, not trimmed back to its last valid
            ' prefix.
            If Not IsNumeric(txtSize1.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSize1.Clear()
            Else
                ' Through this handler txtLength only ever receives empty text or text that passed
                ' both checks.
                txtLength.Text = txtSize1.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same checks as txtSize1_TextChanged, with txtSdia as the partner. Unlike the txtGESize2 and
    ''' txtSmin pair, nothing in this file copies txtSdia back into txtGESize1.
    ''' </summary>
    Private Sub txtGESize1_TextChanged(sender As Object, e As EventArgs) Handles txtGESize1.TextChanged
        If txtGESize1.Text = "" Then
            txtSdia.Clear()
        Else
            If decimalSeparator = "," Then
                If txtGESize1.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize1.Clear()
                    Exit Sub
                End If
            Else
                If txtGESize1.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize1.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtGESize1.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtGESize1.Clear()
            Else
                txtSdia.Text = txtGESize1.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the caption of this box's label in cboEnter whenever the box gains focus.
    ''' </summary>
    Private Sub txtSmin_GotFocus(sender As Object, e As EventArgs) Handles txtSmin.GotFocus
        cboEnter.Text = lblSmin.Text
    End Sub
    ''' <summary>
    ''' Enter moves on to txtSdepth instead of running the calculation. Only txtSdepth and txtUsd
    ''' call btnCal_Click on Enter.
    ''' </summary>
    Private Sub txtSmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSdepth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The target is chosen from ButtonClickState at each change: 1 sends the text to txtGESize2,
    ''' any other value sends it to txtSize2, which forwards it to txtwidth. If ButtonClickState
    ''' changes while txtSmin holds text, the box written before keeps its value until it is edited
    ''' or Cleartext runs.
    ''' </summary>
    Private Sub txtSmin_TextChanged(sender As Object, e As EventArgs) Handles txtSmin.TextChanged
        If txtSmin.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize2.Clear()
            Else
                txtSize2.Clear()
            End If
        Else
            If decimalSeparator = "," Then
                If txtSmin.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSmin.Clear()
                    Exit Sub
                End If
            Else
                If txtSmin.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSmin.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtSmin.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSmin.Clear()
            Else
                If ButtonClickState = 1 Then
                    ' In state 1 this starts a round trip, because txtGESize2_TextChanged writes
                    ' the same text back into txtSmin.
                    txtGESize2.Text = txtSmin.Text
                Else
                    txtSize2.Text = txtSmin.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Emptying txtGESize2 always empties txtSmin, even outside state 1, because this branch does
    ''' not check ButtonClickState.
    ''' </summary>
    Private Sub txtGESize2_TextChanged(sender As Object, e As EventArgs) Handles txtGESize2.TextChanged
        If txtGESize2.Text = "" Then
            txtSmin.Clear()
        Else
            If decimalSeparator = "," Then
                If txtGESize2.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize2.Clear()
                    Exit Sub
                End If
            Else
                If txtGESize2.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize2.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtGESize2.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtGESize2.Clear()
            Else
                txtSmin.Text = txtGESize2.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same checks as txtSize1_TextChanged. It is also reached from txtSmin outside state 1, so a
    ''' value typed in txtSmin ends in txtwidth.
    ''' </summary>
    Private Sub txtSize2_TextChanged(sender As Object, e As EventArgs) Handles txtSize2.TextChanged
        If txtSize2.Text = "" Then
            txtwidth.Clear()
        Else
            If decimalSeparator = "," Then
                If txtSize2.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize2.Clear()
                    Exit Sub
                End If
            Else
                If txtSize2.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize2.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtSize2.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSize2.Clear()
            Else
                txtwidth.Text = txtSize2.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each Clear raises that box's TextChanged. Through the mirror handlers this also empties
    ''' txtLength, txtwidth and txtDepth. txtSdia, txtSmin and txtSdepth are emptied themselves,
    ''' since outside ButtonClickState 1 they mirror into the txtSize boxes, not the txtGE boxes.
    ''' </summary>
    Private Sub Cleartext()
        txtSize1.Clear()
        txtSize2.Clear()
        txtSize3.Clear()

        ' Clearing txtGESize2 and txtGESize3 already empties txtSmin and txtSdepth through their
        ' handlers, so the later Clear calls on those two may find them empty.
        txtGESize1.Clear()
        txtGESize2.Clear()
        txtGESize3.Clear()

        txtSdia.Clear()
        txtSmin.Clear()
        txtSdepth.Clear()
    End Sub


    ''' <summary>
    ''' Enter runs the calculation at once, passing the KeyEventArgs as the EventArgs that
    ''' btnCal_Click receives.
    ''' </summary>
    Private Sub txtUsd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUsd.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCal_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Empty text becomes "0" instead of staying blank. A rejected entry is cleared, the handler
    ''' re-enters, sees empty text and writes "0". That write re-enters once more and passes
    ''' IsNumeric. So "abc" ends as "0" after one warning, and deleting everything also gives "0".
    ''' </summary>
    Private Sub txtUsd_TextChanged(sender As Object, e As EventArgs) Handles txtUsd.TextChanged
        If txtUsd.Text = "" Then
            txtUsd.Text = "0"
        Else
            If decimalSeparator = "," Then
                If txtUsd.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtUsd.Clear()
                    Exit Sub
                End If
            Else
                If txtUsd.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtUsd.Clear()
                    Exit Sub
                End If
            End If
            ' Accepted text stays as typed and is not copied into any other box.
            If Not IsNumeric(txtUsd.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtUsd.Clear()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Like txtSmin_GotFocus, but puts lblSdepth's caption into cboEnter.
    ''' </summary>
    Private Sub txtSdepth_GotFocus(sender As Object, e As EventArgs) Handles txtSdepth.GotFocus
        cboEnter.Text = lblSdepth.Text
    End Sub
    ''' <summary>
    ''' txtSdepth comes last after txtSmin in the Enter sequence, so Enter here runs the
    ''' calculation.
    ''' </summary>
    Private Sub txtSdepth_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSdepth.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCal_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same routing rule as txtSmin_TextChanged. State 1 targets txtGESize3, which writes the text
    ''' back here. Any other state targets txtSize3, which forwards it to txtDepth.
    ''' </summary>
    Private Sub txtSdepth_TextChanged(sender As Object, e As EventArgs) Handles txtSdepth.TextChanged
        If txtSdepth.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize3.Clear()
            Else
                txtSize3.Clear()

            End If
        Else
            If decimalSeparator = "," Then
                If txtSdepth.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSdepth.Clear()
                    Exit Sub
                End If
            Else
                If txtSdepth.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSdepth.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtSdepth.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSdepth.Clear()
            Else
                If ButtonClickState = 1 Then
                    txtGESize3.Text = txtSdepth.Text
                Else
                    txtSize3.Text = txtSdepth.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same checks as txtSize1_TextChanged, with txtDepth as the partner. It is also reached from
    ''' txtSdepth outside state 1.
    ''' </summary>
    Private Sub txtSize3_TextChanged(sender As Object, e As EventArgs) Handles txtSize3.TextChanged
        If txtSize3.Text = "" Then
            txtDepth.Clear()
        Else
            If decimalSeparator = "," Then
                If txtSize3.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize3.Clear()
                    Exit Sub
                End If
            Else
                If txtSize3.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtSize3.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtSize3.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSize3.Clear()
            Else
                txtDepth.Text = txtSize3.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Partner of txtSdepth in state 1. Emptying this box always empties txtSdepth, whatever
    ''' ButtonClickState holds.
    ''' </summary>
    Private Sub txtGESize3_TextChanged(sender As Object, e As EventArgs) Handles txtGESize3.TextChanged
        If txtGESize3.Text = "" Then
            txtSdepth.Clear()
        Else
            If decimalSeparator = "," Then
                If txtGESize3.Text.Contains(".") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize3.Clear()
                    Exit Sub
                End If
            Else
                If txtGESize3.Text.Contains(",") Then
                    MessageBox.Show($"Please use '{decimalSeparator}' for decimals!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtGESize3.Clear()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtGESize3.Text) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtGESize3.Clear()
            Else
                txtSdepth.Text = txtGESize3.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Colors each enabled, empty box among txtDepth, txtwidth and txtLength with ColorEn, and
    ''' every other box with ColorDe, disabled ones included. Focus calls run in that order, so the
    ''' last empty box wins. For example, if txtDepth and txtLength are both empty, focus ends on
    ''' txtLength. Nothing is returned, so callers learn of empty boxes only through the colors and
    ''' focus.
    ''' </summary>
    Private Sub CalClick_Fn()
        With txtDepth
            ' And evaluates both sides, unlike AndAlso. Here both sides are plain property reads.
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With
        With txtwidth
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With

        With txtLength
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If

        End With

    End Sub
    ''' <summary>
    ''' Same marking for txtSweight, txtSdepth, txtSmin and txtSdia. Because the checks run in that
    ''' order, an empty txtSdia takes focus over the others, and txtSweight gets focus only when it
    ''' is the single empty box.
    ''' </summary>
    Private Sub CalClick_Fn2()
        With txtSweight
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With
        With txtSdepth
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With

        With txtSmin
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With
        With txtSdia
            If .Enabled = True And .Text = "" Then
                .BackColor = ColorEn
                .Focus()
            Else
                .BackColor = ColorDe
            End If
        End With

    End Sub

End Class
