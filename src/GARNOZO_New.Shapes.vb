' Drives the shape and measurement inputs of a gem weight and price form. Choosing a shape in
' either of two combo boxes rebuilds the cboEnter list of measurement names, relabels and enables
' the dimension fields, shows the matching shape picture and moves the overlay size boxes onto it.
' The dimension text boxes check their text against decimalSeparator and IsNumeric on each change,
' then copy valid values into overlay boxes chosen by ButtonClickState: txtGESize when it is 1,
' txtSize otherwise. GotFocus handlers keep cboEnter naming the field being edited, and Enter
' steps focus along the inputs. Load centers the form, sets the initial enabled state, starts HID,
' reads SgAverage for the current gem and selects index 6 in both shape boxes. Option Compare Text
' makes every string comparison here case-insensitive, including gem and shape names.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides all nine pbGE shape pictures so that cboSshape_SelectedIndexChanged can then show
    ''' exactly one; the list covers the same nine shapes as the Select Case there.
    ''' </summary>
    Private Sub HideSshape()
        pbGECushion.Hide()
        pbGEOval.Hide()
        pbGEHeart.Hide()
        pbGEMarquise.Hide()
        pbGECabochon.Hide()
        pbGEPear.Hide()
        pbGERound.Hide()
        pbGEEmerald.Hide()
        pbGEPrincess.Hide()
    End Sub
    ''' <summary>
    ''' Removes every measurement name either shape handler can add, so a handler can call this
    ''' before adding a fresh list without leaving duplicates. Items.Remove does nothing for a name
    ''' that is not present, so this works on a partly filled or empty list.
    ''' </summary>
    Private Sub Clearcboenter()
        With cboEnter
            .Items.Remove("Weight")
            .Items.Remove("Length")
            .Items.Remove("Width")
            .Items.Remove("Depth")
            .Items.Remove("Max.Dia.")
            .Items.Remove("Min.Dia.")
            .Items.Remove("Diameter")
        End With
    End Sub
    Private Sub cboShape_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboShape.KeyDown
        ' For Round the length box is disabled, so focus goes straight to the width box, which
        ' holds the diameter.
        If e.KeyCode = Keys.Enter Then
            If txtLength.Enabled = False Then
                txtwidth.Focus()
            Else
                txtLength.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the drop-down on any click in the box, so a shape can be picked with a single click.
    ''' </summary>
    Private Sub cboShape_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboShape.MouseClick
        cboShape.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Runs whenever the main shape index changes, including when code sets SelectedIndex, as the
    ''' gem checks below and Load both do. It first rejects shapes not allowed for the chosen gem,
    ''' then rebuilds cboEnter and the input labels, and finally places the overlay boxes for the
    ''' shape picture. Index 4 shows the Oval picture and uses Max.Dia./Min.Dia., index 6 shows
    ''' Round and uses Diameter only, and every other index uses Length/Width/Depth.
    ''' </summary>
    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        ' Any exception in this handler is caught and dropped without a message, which leaves the
        ' controls as far as the handler got.
        Try
            ' Blanks cboEnter before the gem checks; the later steps put a measurement name back
            ' into it.
            cboEnter.Text = ""
            If cboGem.Text = "Diamond" Then
                ' For a Diamond, picking Cushion or Cabochon switches to index 6. Setting
                ' SelectedIndex raises this handler again, and that nested call does the full
                ' Round setup, so this outer call simply exits.
                If cboShape.Text = "Cushion" Or cboShape.Text = "Cabochon" Then
                    MessageBox.Show("Cabochon and Cushion shapes are unvailable for diamond", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cboShape.SelectedIndex = 6
                    Exit Sub
                End If
            End If
            If cboGem.Text = "Moissanite" Then
                ' Any shape other than Round is switched to index 6. The nested call does the
                ' Round setup, and because there is no Exit Sub, this call then carries on with
                ' SelectedIndex now 6 and repeats the same Round setup.
                If cboShape.Text <> "Round" Then
                    MessageBox.Show("Moissanite is available Weight Estimator Round shape only", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cboShape.SelectedIndex = 6
                End If
            End If
            ' Starts from the default Length/Width/Depth layout with the length field enabled, so
            ' switching away from Round re-enables what the Round branch disabled.
            Clearcboenter()
            lblIlength.Enabled = True
            txtLength.Enabled = True
            lblM2.Enabled = True
            lblIlength.Text = "Length"
            lblIwidth.Text = "Width"
            With cboEnter
                .Items.Add("Length")
                .Items.Add("Width")
                .Items.Add("Depth")
            End With
            cboEnter.Text = "Length"
            ' For Round only a diameter and a depth are measured. cboEnter therefore offers just
            ' those two names, the width field is relabelled Diameter, and the length field and
            ' lblM2 are disabled; cboShape_KeyDown relies on that disabled state to send Enter to
            ' txtwidth.
            If cboShape.SelectedIndex = 6 Then
                Clearcboenter()
                With cboEnter
                    .Items.Add("Diameter")
                    .Items.Add("Depth")
                End With
                cboEnter.Text = "Diameter"
                lblIwidth.Text = "Diameter"
                lblIlength.Enabled = False
                txtLength.Enabled = False
                lblM2.Enabled = False
            End If
            ' Oval keeps all three fields enabled but renames the first two Max.Dia. and Min.Dia.,
            ' both in cboEnter and in the input labels.
            If cboShape.SelectedIndex = 4 Then
                Clearcboenter()
                With cboEnter
                    .Items.Add("Max.Dia.")
                    .Items.Add("Min.Dia.")
                    .Items.Add("Depth")
                End With
                lblIlength.Text = "Max.Dia."
                lblIwidth.Text = "Min.Dia."
                cboEnter.Text = "Max.Dia."
            End If
            ' Hideshape is called before the Select Case shows the picture for the selected index.
            ' txtSize1 and lblLength are shown again here because the Round case hides them.
            Call Hideshape()
            txtSize1.Show()
            lblLength.Show()
            ' Resets the background of the three input fields to ColorDe on every shape change.
            txtLength.BackColor = ColorDe
            txtwidth.BackColor = ColorDe
            txtDepth.BackColor = ColorDe
            ' Each case shows one shape picture and moves txtSize1-3 and their labels to fixed
            ' pixel points on it. Size 1 and its label sit at the top (for Cushion, txtSize1 at
            ' 236,33 under lblLength at 257,16), with sizes 2 and 3 on the right. Positions differ
            ' by a few pixels between pictures, so a new or redrawn picture needs its own
            ' coordinates.
            Select Case cboShape.SelectedIndex
                Case Is = 0
                    pbCushion.Show()
                    txtSize1.Location = New Point(236, 33)
                    txtSize2.Location = New Point(486, 147)
                    txtSize3.Location = New Point(486, 365)
                    lblLength.Location = New Point(257, 16)
                    lblDiameter.Location = New Point(494, 132)
                    lblDepth.Location = New Point(507, 350)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                Case Is = 1
                    pbCabochon.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 147)
                    txtSize3.Location = New Point(486, 365)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 132)
                    lblDepth.Location = New Point(507, 350)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                Case Is = 2
                    pbHeart.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 147)
                    txtSize3.Location = New Point(486, 365)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 132)
                    lblDepth.Location = New Point(507, 350)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                Case Is = 3
                    pbMarquise.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 147)
                    txtSize3.Location = New Point(486, 365)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 132)
                    lblDepth.Location = New Point(507, 350)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                ' Oval labels its top and side boxes Max.Dia. and Min.Dia. to match the renamed
                ' input fields.
                Case Is = 4
                    pbOval.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 146)
                    txtSize3.Location = New Point(486, 364)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 130)
                    lblDepth.Location = New Point(507, 347)
                    lblLength.Text = "Max.Dia."
                    lblDiameter.Text = "Min.Dia."
                Case Is = 5
                    pbPear.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 146)
                    txtSize3.Location = New Point(486, 364)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 130)
                    lblDepth.Location = New Point(507, 347)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                ' Round has no length overlay, so txtSize1 and lblLength are hidden and only the
                ' diameter and depth boxes are placed.
                Case Is = 6
                    pbRound.Show()
                    txtSize1.Hide()
                    txtSize2.Location = New Point(486, 145)
                    txtSize3.Location = New Point(486, 364)
                    lblLength.Hide()
                    lblDiameter.Location = New Point(494, 130)
                    lblDepth.Location = New Point(507, 347)
                    lblDiameter.Text = "Diameter"
                Case Is = 7
                    pbEmerald.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 146)
                    txtSize3.Location = New Point(486, 364)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 130)
                    lblDepth.Location = New Point(507, 347)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
                Case Is = 8
                    pbPrincess.Show()
                    txtSize1.Location = New Point(236, 30)
                    txtSize2.Location = New Point(486, 146)
                    txtSize3.Location = New Point(486, 364)
                    lblLength.Location = New Point(257, 13)
                    lblDiameter.Location = New Point(494, 130)
                    lblDepth.Location = New Point(507, 347)
                    lblLength.Text = "Length"
                    lblDiameter.Text = "Width"
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the second shape box moves to the weight field, which comes before the dimensions
    ''' in this view.
    ''' </summary>
    Private Sub cboSshape_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSshape.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSweight.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same single-click drop-down as cboShape_MouseClick.
    ''' </summary>
    Private Sub cboSshape_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboSshape.MouseClick
        cboSshape.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Handles a shape change in the second shape box. It always makes gbEst the visible group and
    ''' clears the size boxes through Cleartxtsize. Only when ButtonClickState is 1 does it also
    ''' rebuild cboEnter, relabel the lblS fields and lay out the pbGE picture and the txtGESize
    ''' boxes. Unlike cboShape_SelectedIndexChanged, it does not check the gem type.
    ''' </summary>
    Private Sub cboSshape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSshape.SelectedIndexChanged
        Try
            cboEnter.Text = ""
            ' Hides all four group boxes and then shows gbEst, so gbEst ends up the only one of
            ' them visible, whichever was showing before.
            gbReport.Hide()
            gbDic.Hide()
            gbEst.Hide()
            gbShape.Hide()
            gbEst.Show()
            Cleartxtsize()
            ' When ButtonClickState is not 1, cboEnter keeps whatever items it already has, and
            ' only the group boxes, Cleartxtsize and the final SelectedIndex step run.
            If ButtonClickState = 1 Then
                Clearcboenter()
                lblSweight.Text = "Weight"
                lblSdia.Text = "Length"
                lblSmin.Text = "Width"
                lblSdia.Enabled = True
                txtSdia.Enabled = True
                lblM6.Enabled = True
                With cboEnter
                    .Items.Add("Length")
                    .Items.Add("Width")
                    .Items.Add("Depth")
                End With
                ' Index 4 (the Oval picture) renames the first two fields to Max.Dia. and Min.Dia.
                If cboSshape.SelectedIndex = 4 Then
                    Clearcboenter()
                    With cboEnter
                        .Items.Add("Max.Dia.")
                        .Items.Add("Min.Dia.")
                        .Items.Add("Depth")
                    End With
                    lblSdia.Text = "Max.Dia."
                    lblSmin.Text = "Min.Dia."
                End If
                ' Index 6 (the Round picture) keeps only Diameter and Depth and disables txtSdia
                ' with its labels; txtSweight_KeyDown checks that state to jump from weight
                ' straight to txtSmin.
                If cboSshape.SelectedIndex = 6 Then
                    Clearcboenter()
                    With cboEnter
                        .Items.Add("Diameter")
                        .Items.Add("Depth")
                    End With
                    lblSmin.Text = "Diameter"
                    lblSdia.Enabled = False
                    txtSdia.Enabled = False
                    lblM6.Enabled = False
                End If
                ' HideSshape clears every GE picture before the Select Case shows one. txtGESize1
                ' and lblGELength are shown again here because the Round case hides them.
                Call HideSshape()
                txtGESize1.Show()
                lblGELength.Show()
                ' Resets all four entry fields of this view, weight included, to ColorDe.
                txtSdia.BackColor = ColorDe
                txtSmin.BackColor = ColorDe
                txtSdepth.BackColor = ColorDe
                txtSweight.BackColor = ColorDe
                ' Uses the same index-to-shape mapping as the main view, but on the GE pictures.
                ' Size 1 goes top left (55,35, with its label at 68,18), and sizes 2 and 3 sit on
                ' one row at y 133. Heart is the only case that shifts txtGESize1, to x 60.
                Select Case cboSshape.SelectedIndex
                    Case Is = 0
                        pbGECushion.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 1
                        pbGECabochon.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 2
                        pbGEHeart.Show()
                        txtGESize1.Location = New Point(60, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 3
                        pbGEMarquise.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 4
                        pbGEOval.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Max.Dia."
                        lblGEDiameter.Text = "Min.Dia."
                    Case Is = 5
                        pbGEPear.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 6
                        pbGERound.Show()
                        txtGESize1.Hide()
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Hide()
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGEDiameter.Text = "Diameter"
                    Case Is = 7
                        pbGEEmerald.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                    Case Is = 8
                        pbGEPrincess.Show()
                        txtGESize1.Location = New Point(55, 35)
                        txtGESize2.Location = New Point(199, 133)
                        txtGESize3.Location = New Point(530, 133)
                        lblGELength.Location = New Point(68, 18)
                        lblGEDiameter.Location = New Point(198, 117)
                        lblGEDepth.Location = New Point(531, 116)
                        lblGELength.Text = "Length"
                        lblGEDiameter.Text = "Width"
                End Select
            End If
            ' Selects the first measurement name in cboEnter in every mode. If cboEnter has no
            ' items, the resulting exception falls into the empty Catch and is ignored.
            cboEnter.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Startup sequence: center the form and set the initial enabled state. Then, inside one Try,
    ''' start the HID link, read SgAverage for the current gem, select Round in both shape boxes and
    ''' run three button handlers. Any failure in that Try is reported as a database connection
    ''' failure, even if it came from the HID setup or one of the handler calls.
    ''' </summary>
    Private Sub GARNOZO_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers the form in the screen's working area using integer division. For a
        ' 1040-pixel-high working area and a 600-pixel-high form, Top = 520 - 300 = 220.
        Me.Top = (My.Computer.Screen.WorkingArea.Height \ 2) - (Me.Height \ 2)
        Me.Left = (My.Computer.Screen.WorkingArea.Width \ 2) - (Me.Width \ 2)
        ' Of the inputs, only the stone lookup fields start enabled: cboName, txtSG, txtRI,
        ' txtHardness and txtSearch. The gem, shape, measurement and price fields and the action
        ' buttons start disabled.
        Label5.Enabled = False
        Label6.Enabled = False
        lblIlength.Enabled = False
        lblIwidth.Enabled = False
        lblIdept.Enabled = False
        lblIusd.Enabled = False
        lblCweight.Enabled = False
        lblCprice.Enabled = False
        cboGem.Enabled = False
        cboShape.Enabled = False
        txtLength.Enabled = False
        txtwidth.Enabled = False
        txtDepth.Enabled = False
        txtUsd.Enabled = False
        txtCweight.Enabled = False
        txtCprice.Enabled = False
        cboEnter.Enabled = False
        btnCal.Enabled = False
        btnEnter.Enabled = False
        btnReset.Enabled = False
        btnDownload.Enabled = False
        btnClear.Enabled = False
        cboName.Enabled = True
        txtSG.Enabled = True
        txtRI.Enabled = True
        txtHardness.Enabled = True
        txtCprice.Enabled = False
        cboSshape.Enabled = False
        txtSweight.Enabled = False
        txtSdia.Enabled = False
        txtSmin.Enabled = False
        txtSdepth.Enabled = False
        txtSearch.Enabled = True
        gbShape.Enabled = False
        gbWE.Enabled = False
        btnDisconnect.Enabled = False
        intPicShowTime = 0
        txtwidth.Focus()
        ' btnWeightEstimator_Click runs here, before the Try, and again at the end of it.
        Call btnWeightEstimator_Click(sender, e)
        'USB HID Activated By WE


        Try
            ' Shows the HID link as active: the label offers Disconnect and btnInactive replaces
            ' btnActive. This happens before InitailHID runs and tmrChkHID starts.
            lblConnectusb.Text = "Disconnect"
            lblConnectusb.Show()
            btnActive.Hide()
            btnInactive.Show()
            ToolStripStatusLabel2.Text = ""
            InitailHID()

            tmrChkHID.Enabled = True
            txtUsd.Text = "0"
            ' Existing bindings are cleared first because DataBindings.Add throws if the Text
            ' property is already bound.
            txtSGAVGA.DataBindings.Clear()
            ' The ? is an OleDb positional parameter, so it is filled by the order of the
            ' AddWithValue call below, not by the name @stonename.
            Dim sqlSGAVGA As String = "select SgAverage from allstone where stonename=?"


            Connect()
            da = New System.Data.OleDb.OleDbDataAdapter(sqlSGAVGA, ConnObj)
            da.SelectCommand.Parameters.AddWithValue("@stonename", cboGem.Text)
            ' ds is cleared before Fill, because Fill adds rows and would otherwise keep rows from
            ' an earlier query.
            ds.Clear()
            da.Fill(ds, "MyQuery")
            ' The table is filled as MyQuery but looked up as Myquery; DataSet table lookup falls
            ' back to a case-insensitive match, so both names reach the same table. The binding
            ' puts the first row's SgAverage into txtSGAVGA.Text, which is then read into SGAV.
            txtSGAVGA.DataBindings.Add("text", ds.Tables("Myquery"), "SgAverage")
            SGAV = txtSGAVGA.Text

            ' Setting index 6 fires both SelectedIndexChanged handlers, so both views start laid
            ' out for Round.
            cboShape.SelectedIndex = 6
            cboSshape.SelectedIndex = 6
            ToolStripButton1.Enabled = False
            ToolStripButton2.Enabled = False
            SaveToolStripButton1.Enabled = False
            PrintToolStripButton1.Enabled = False
            ' These handlers run after the Round setup, in this order, with
            ' btnWeightEstimator_Click last.
            Call btnReports_Click(sender, e)
            Call NewToolStripButton1_Click(sender, e)
            Call btnWeightEstimator_Click(sender, e)
            ' Fixes the loaded size as the minimum, so the form cannot be shrunk below the layout
            ' it was given at load.
            MinimumSize = Size

        Catch sqlEx As Exception
            ' On failure, SwError is set False, frmStartup is closed and a message reports a
            ' database connection failure.
            SwError = False
            frmStartup.Close()
            MsgBox("[DBG] Database Connection False!!", MsgBoxStyle.Exclamation)

        End Try
        Try

        Catch ez As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each GotFocus handler copies the focused field's label into cboEnter.Text, so cboEnter names
    ''' the measurement being edited. Because the shape handlers rename the labels, this shows
    ''' Diameter or Max.Dia. when those shapes are chosen.
    ''' </summary>
    Private Sub txtLength_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLength.GotFocus
        cboEnter.Text = lblIlength.Text
    End Sub

    ''' <summary>
    ''' Enter steps from length to width to depth; txtDepth_KeyDown then goes on to txtUsd.
    ''' </summary>
    Private Sub txtLength_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLength.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwidth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks the length text on each change and mirrors a valid value into the overlay box of the
    ''' active view: txtGESize1 when ButtonClickState is 1, txtSize1 otherwise. An empty text clears
    ''' that overlay box instead.
    ''' </summary>
    Private Sub txtLength_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLength.TextChanged
        If txtLength.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize1.Clear()
            Else
                txtSize1.Clear()
            End If

            Exit Sub
        Else
            ' Rejects whichever separator is not decimalSeparator. With decimalSeparator set to
            ' ",", typing 1.5 shows the warning and clears the box; that Clear raises TextChanged
            ' again with empty text, which clears the overlay box too.
            If decimalSeparator = "," Then
                If txtLength.Text.Contains(".") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtLength.Clear()
                    Exit Sub
                End If
            Else
                If txtLength.Text.Contains(",") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtLength.Clear()
                    Exit Sub
                End If
            End If


            ' IsNumeric judges the whole text. A non-numeric text is cleared, and through the
            ' re-raised TextChanged the overlay box is emptied as well.
            If (Not (IsNumeric(txtLength.Text))) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtLength.Clear()
            Else
                If ButtonClickState = 1 Then
                    txtGESize1.Text = txtLength.Text
                Else
                    txtSize1.Text = txtLength.Text
                End If
            End If
        End If

    End Sub

    Private Sub txtwidth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtwidth.GotFocus
        cboEnter.Text = lblIwidth.Text
    End Sub

    Private Sub txtwidth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwidth.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDepth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same checks as txtLength_TextChanged, mirroring into txtGESize2 or txtSize2; for Round this
    ''' field holds the diameter.
    ''' </summary>
    Private Sub txtwidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtwidth.TextChanged
        If txtwidth.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize2.Clear()
            Else
                txtSize2.Clear()
            End If
            Exit Sub
        Else
            If decimalSeparator = "," Then
                If txtwidth.Text.Contains(".") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtwidth.Clear()
                    Exit Sub
                End If
            Else
                If txtwidth.Text.Contains(",") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtwidth.Clear()
                    Exit Sub
                End If
            End If

            If (Not (IsNumeric(txtwidth.Text))) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtwidth.Clear()
            Else
                If ButtonClickState = 1 Then
                    txtGESize2.Text = txtwidth.Text
                Else
                    txtSize2.Text = txtwidth.Text
                End If
            End If
        End If
    End Sub

    Private Sub txtDepth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDepth.GotFocus
        cboEnter.Text = lblIdept.Text
    End Sub

    ''' <summary>
    ''' From depth, Enter moves on to the USD field.
    ''' </summary>
    Private Sub txtDepth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDepth.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtUsd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same checks again for depth, mirroring into txtGESize3 or txtSize3.
    ''' </summary>
    Private Sub txtDepth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDepth.TextChanged
        If txtDepth.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize3.Clear()
            Else
                txtSize3.Clear()
            End If
            Exit Sub
        Else
            If decimalSeparator = "," Then
                If txtDepth.Text.Contains(".") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtDepth.Clear()
                    Exit Sub
                End If
            Else
                If txtDepth.Text.Contains(",") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtDepth.Clear()
                    Exit Sub
                End If
            End If


            If (Not (IsNumeric(txtDepth.Text))) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtDepth.Clear()
            Else
                If ButtonClickState = 1 Then
                    txtGESize3.Text = txtDepth.Text
                Else
                    txtSize3.Text = txtDepth.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When Round is selected in cboSshape, txtSdia is disabled, so Enter skips it and goes
    ''' straight to txtSmin.
    ''' </summary>
    Private Sub txtSweight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSweight.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSdia.Enabled = False Then
                txtSmin.Focus()
            Else
                txtSdia.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the weight text with the same decimal-separator and IsNumeric rules but copies it
    ''' nowhere; a valid value simply stays in the box.
    ''' </summary>
    Private Sub txtSweight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSweight.TextChanged
        If txtSweight.Text = "" Then

            Exit Sub

        Else
            If decimalSeparator = "," Then
                If txtSweight.Text.Contains(".") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtSweight.Clear()
                    Exit Sub
                End If
            Else
                If txtSweight.Text.Contains(",") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtSweight.Clear()
                    Exit Sub
                End If
            End If

            If (Not (IsNumeric(txtSweight.Text))) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSweight.Clear()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the Sdia field's current label, Length or Max.Dia., into cboEnter.
    ''' </summary>
    Private Sub txtSdia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSdia.GotFocus
        cboEnter.Text = lblSdia.Text
    End Sub

    Private Sub txtSdia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSdia.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSmin.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same checks as txtLength_TextChanged. txtSdia and txtLength both write to txtGESize1 or
    ''' txtSize1, so that overlay box shows whichever of the two changed last, and emptying either
    ''' one clears it.
    ''' </summary>
    Private Sub txtSdia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSdia.TextChanged
        If txtSdia.Text = "" Then
            If ButtonClickState = 1 Then
                txtGESize1.Clear()
            Else
                txtSize1.Clear()
            End If
            Exit Sub
        Else
            If decimalSeparator = "," Then
                If txtSdia.Text.Contains(".") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtSdia.Clear()
                    Exit Sub
                End If
            Else
                If txtSdia.Text.Contains(",") Then
                    MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtSdia.Clear()
                    Exit Sub
                End If
            End If

            If (Not (IsNumeric(txtSdia.Text))) Then
                MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSdia.Clear()
            Else
                If ButtonClickState = 1 Then
                    txtGESize1.Text = txtSdia.Text
                Else
                    txtSize1.Text = txtSdia.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The overlay boxes also set cboEnter from their own labels, which the shape handlers rename
    ''' for each shape.
    ''' </summary>
    Private Sub txtSize1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize1.GotFocus
        cboEnter.Text = lblLength.Text
    End Sub

    Private Sub txtSize2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize2.GotFocus
        cboEnter.Text = lblDiameter.Text
    End Sub

    Private Sub txtSize3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize3.GotFocus
        cboEnter.Text = lblDepth.Text
    End Sub

    Private Sub txtGESize1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGESize1.GotFocus
        cboEnter.Text = lblGELength.Text
    End Sub

    Private Sub txtGESize2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGESize2.GotFocus
        cboEnter.Text = lblGEDiameter.Text
    End Sub

    Private Sub txtGESize3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGESize3.GotFocus
        cboEnter.Text = lblGEDepth.Text
    End Sub

End Class
