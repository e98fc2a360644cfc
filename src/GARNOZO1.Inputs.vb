Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks each enabled, empty size box of the weight estimate with ColorEn and gives it focus;
    ''' the others get ColorDe. Focus ends on the last empty one of txtDepth, txtwidth, txtLength.
    ''' </summary>
    Private Sub CalClick_Fn()
        For Each box As TextBox In {txtDepth, txtwidth, txtLength}
            MarkEmptyBox(box)
        Next
    End Sub

    ''' <summary>
    ''' The same for the S.G. estimate, in the order txtSweight, txtSdepth, txtSmin, txtSdia.
    ''' </summary>
    Private Sub CalClick_Fn2()
        For Each box As TextBox In {txtSweight, txtSdepth, txtSmin, txtSdia}
            MarkEmptyBox(box)
        Next
    End Sub

    Private Sub MarkEmptyBox(ByVal box As TextBox)
        If box.Enabled And box.Text = "" Then
            box.BackColor = ColorEn
            box.Focus()
        Else
            box.BackColor = ColorDe
        End If
    End Sub

    ''' <summary>
    ''' Sets the S.G. estimate's size boxes and the cboEnter list for the shape: Length and Width,
    ''' Max.Dia. and Min.Dia. for Oval (4), one Diameter for Round (6), and shows its picture.
    ''' </summary>
    Private Sub cboSshape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSshape.SelectedIndexChanged
        Try
            Cleartxtsize()
            lblSdia.Text = "Length"
            lblSmin.Text = "Width"
            lblSdia.Enabled = True
            txtSdia.Enabled = True
            Select Case cboSshape.SelectedIndex
                Case 4
                    lblSdia.Text = "Max.Dia."
                    lblSmin.Text = "Min.Dia."
                Case 6
                    lblSmin.Text = "Diameter"
                    lblSdia.Enabled = False
                    txtSdia.Enabled = False
            End Select
            cboEnter.Items.Clear()
            If txtSdia.Enabled Then cboEnter.Items.Add(lblSdia.Text)
            cboEnter.Items.AddRange(New Object() {lblSmin.Text, "Depth"})
            Dim pictures() As PictureBox = {pbCushion, pbCabochon, pbHeart, pbMarquise, pbOval, pbPear, pbRound, pbEmerald, pbPrincess}
            For index As Integer = 0 To pictures.Length - 1
                pictures(index).Visible = (index = cboSshape.SelectedIndex)
            Next
            txtSize1.Visible = cboSshape.SelectedIndex <> 6
            For Each box As TextBox In {txtSweight, txtSdia, txtSmin, txtSdepth}
                box.BackColor = ColorDe
            Next
            cboEnter.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

End Class
