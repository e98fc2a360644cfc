' Event handlers for a Windows Forms screen that switches between weight estimation, S.G.
' calculation, stone dictionary search and reports, and that stores downloaded stone measurements
' in the customerusb table through OleDb. Each mode button sets ButtonClickState, underlines
' itself, resets the other buttons' fonts and shows only the group boxes that mode uses.
' Dictionary mode fills ds table "MyQuery" from allstone and binds cboName, the detail text boxes
' and the Bn navigator to it. The fields Num and Num1 carry the number of report rows between
' InsertFromDownload, btnReports_Click and NewToolStripButton1_Click. Option Compare Text makes
' string checks such as "Connected" and "Name" ignore case.
Option Compare Text

Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft
Imports Microsoft.Office.Interop

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pressing Enter in cboEnter runs the same code as clicking btnEnter; the KeyEventArgs is
    ''' passed on as the EventArgs argument.
    ''' </summary>
    Private Sub cboEnter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnEnter_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Any key typed into cboName opens its list, so the matching names stay in view while typing.
    ''' </summary>
    Private Sub cboName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboName.KeyPress
        cboName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter in the search box runs the search, so the user does not have to click the search
    ''' button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The KeyDown handlers below all follow one pattern: Enter on a focused button calls that
    ''' button's Click handler with the key event arguments, which is allowed because KeyEventArgs
    ''' derives from EventArgs.
    ''' </summary>
    Private Sub btnConnect_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnConnect.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnConnect_Click(sender, e)
        End If
    End Sub
    Private Sub btnDownload_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnDownload.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnDownload_Click(sender, e)
        End If
    End Sub
    Private Sub btnEnter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            btnEnter_Click(sender, e)
        End If
    End Sub
    Private Sub btnCal_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnCal.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnCal_Click(sender, e)
        End If
    End Sub
    Private Sub btnClear_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnClear.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnClear_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Writes every downloaded stone, from 1 to TotalStone, as one row of customerusb, refreshes
    ''' the report and records the row count in Num1. Any database error ends the application.
    ''' </summary>
    Private Sub InsertFromDownload()
        Dim vStonename As String
        Dim vShape As String
        Dim vLength As String
        Dim vWidth As String
        Dim vDia As String
        Dim vmaxdia As String
        Dim vmindia As String
        Dim vDepth As String
        Dim vweight As String
        Dim vSql1 As String

        ' Num is a form-level field, not a local. When the loop finishes it holds TotalStone + 1,
        ' which is why it is decremented after the loop.
        For Num = 1 To TotalStone
            vStonename = Stone(Num).Name
            vShape = Stone(Num).Shape
            vLength = Stone(Num).Length
            vWidth = Stone(Num).Width
            vDia = Stone(Num).Diameter
            vmaxdia = Stone(Num).MaxDiameter
            vmindia = Stone(Num).MinDiameter
            vDepth = Stone(Num).Depth
            vweight = Stone(Num).Weight

            ' A value of "0" is written as an empty string, so fields that the download left at
            ' zero reach customerusb as blanks rather than as 0.
            If vStonename = "0" Then
                vStonename = ""
            End If
            If vShape = "0" Then
                vShape = ""
            End If
            If vLength = "0" Then
                vLength = ""
            End If
            If vWidth = "0" Then
                vWidth = ""
            End If
            If vDia = "0" Then
                vDia = ""
            End If
            If vmaxdia = "0" Then
                vmaxdia = ""
            End If
            If vmindia = "0" Then
                vmindia = ""
            End If
            If vDepth = "0" Then
                vDepth = ""
            End If
            If vweight = "0" Then
                vweight = ""
            End If

            ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls
            ' below must stay in the same order as this column list.
            vSql1 = "insert into customerusb(stoneid,stonename,shape,length,width,diameter,maxdia,mindia,depth,weight) values(?,?,?,?,?,?,?,?,?,?)"

            Try
                ' Connectr is called again on each pass, before the adapter is built on ConnObjr.
                Connectr()

                ds1.Tables.Clear()

                ' The INSERT is run through the adapter's SelectCommand. Fill executes it, and
                ' because an insert returns no rows, ds1 receives no data.
                da1 = New OleDbDataAdapter(vSql1, ConnObjr)
                With da1.SelectCommand.Parameters
                    ' stoneid is the loop index, so ids run from 1 to TotalStone in download
                    ' order.
                    .AddWithValue("@stoneid", Num)
                    .AddWithValue("@stonename", vStonename)
                    .AddWithValue("@shape", vShape)
                    .AddWithValue("@length", vLength)
                    .AddWithValue("@width", vWidth)
                    .AddWithValue("@diameter", vDia)
                    .AddWithValue("@maxdia", vmaxdia)
                    .AddWithValue("@mindia", vmindia)
                    .AddWithValue("@depth", vDepth)
                    .AddWithValue("@weight", vweight)
                End With
                ds1.Clear()
                da1.Fill(ds1, "Myquery")

            Catch ex As Exception
                ' On any failure a generic message is shown, and the End statement that follows
                ' stops the whole application at once. Stones already inserted stay in the table.
                MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End Try
        Next

        ' The report is rebuilt only once, after all inserts are done.
        showReport()

        ' Worked example: with TotalStone = 3 the loop leaves Num at 4, and this step brings it
        ' back to 3, which becomes Num1 and enables ToolStripButton2. With TotalStone = 0, Num
        ' goes from 1 to 0 and the button is left as it was.
        Num -= 1
        Num1 = Num
        If Num1 <> 0 Then
            ToolStripButton2.Enabled = True
        End If
    End Sub
    Private Sub tmrChkHID_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrChkHID.Tick
    End Sub

    ''' <summary>
    ''' Validates text typed for numeric searches as it is entered, and clears it when it is
    ''' invalid.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

        ' txtSearch.Clear() below raises TextChanged again with empty text, and this check ends
        ' that second call.
        If txtSearch.Text = "" Then
            Exit Sub
        End If

        ' Searches by name take free text, so none of the numeric checks apply.
        If cboSearch.Text = "Name" Then
            Exit Sub
        End If

        ' Only the decimal separator in decimalSeparator is accepted. For example, when it is ",",
        ' the text "1.5" is rejected and cleared before IsNumeric is reached.
        If decimalSeparator = "," Then
            If txtSearch.Text.Contains(".") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtSearch.Clear()
                Exit Sub
            End If
        Else
            If txtSearch.Text.Contains(",") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtSearch.Clear()
                Exit Sub
            End If
        End If

        ' IsNumeric uses the current culture, so text such as "abc" or "1-2" is rejected and
        ' cleared.
        If IsNumeric(txtSearch.Text) = False Then
            MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtSearch.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Clicking cboName opens its list right away, the same as a key press does.
    ''' </summary>
    Private Sub cboName_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboName.MouseClick
        cboName.DroppedDown = True

    End Sub
    ''' <summary>
    ''' In the report grid, the Delete key does the same as clicking ToolStripButton2.
    ''' </summary>
    Private Sub grdprint_KeyUp(sender As Object, e As KeyEventArgs) Handles grdprint.KeyUp
        If e.KeyCode = Keys.Delete Then
            ToolStripButton2_Click(sender, e)
        End If

    End Sub
    ''' <summary>
    ''' The list built here is new and empty, so AddRange adds no items. On each text change the
    ''' handler in effect only sets list-item autocomplete and the DropDownList style.
    ''' </summary>
    Private Sub cboGem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGem.TextChanged
        cboGem.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim cboGemlist As New System.Collections.Generic.List(Of String)

        cboGemlist.Sort()
        cboGem.Items.AddRange(cboGemlist.ToArray())
        cboGem.DropDownStyle = ComboBoxStyle.DropDownList

        cboGem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems

    End Sub
    Private Sub cboEnter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Besides setting the style, this handler clears txtSearch whenever the search field changes,
    ''' so a value typed for one field is not searched under another. Setting SelectedIndex in
    ''' btnDictonay_Click also runs it.
    ''' </summary>
    Private Sub cboSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.TextChanged
        cboSearch.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim cboSearchlist As New System.Collections.Generic.List(Of String)
        cboSearchlist.Sort()
        cboSearch.Items.AddRange(cboSearchlist.ToArray())
        cboSearch.DropDownStyle = ComboBoxStyle.DropDownList
        cboSearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        txtSearch.Clear()
    End Sub
    ''' <summary>
    ''' Same style and autocomplete setup as cboGem, applied to the S.G. shape combo.
    ''' </summary>
    Private Sub cboSshape_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSshape.TextChanged
        cboSshape.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim cboSshapelist As New System.Collections.Generic.List(Of String)
        cboSshapelist.Sort()
        cboSshape.Items.AddRange(cboSshapelist.ToArray())
        cboSshape.DropDownStyle = ComboBoxStyle.DropDownList
        cboSshape.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub
    ''' <summary>
    ''' Same style and autocomplete setup, applied to the weight-mode shape combo.
    ''' </summary>
    Private Sub cboShape_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShape.TextChanged
        cboShape.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim cboShapelist As New System.Collections.Generic.List(Of String)
        cboShapelist.Sort()
        cboShape.Items.AddRange(cboShapelist.ToArray())
        cboShape.DropDownStyle = ComboBoxStyle.DropDownList
        cboShape.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub
    ''' <summary>
    ''' Shared reset for the two estimator modes: closes the contact and help forms, then clears the
    ''' size inputs, the cboEnter selection and the text fields.
    ''' </summary>
    Private Sub ButtonCommonFun()
        Call frmContact.Close()
        Call frmHelp.Close()

        Call Cleartxtsize()
        Call Clearcboenter()
        Call Cleartext()
    End Sub

    ''' <summary>
    ''' Weight estimation mode (state 0): shows the shape, input, USB and calculation boxes with
    ''' price fields, and labels the result as weight in ct and price in $.
    ''' </summary>
    Private Sub btnWeightEstimator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeightEstimator.Click

        ' The download, clear and input controls are enabled only while the USB label reads
        ' "Connected". When it does not, only btnClear is disabled, and the other controls keep
        ' their current state.
        If lblConnectusb.Text = "Connected" Then
            btnDownload.Enabled = True
            btnClear.Enabled = True
            gbInput.Enabled = True
        Else
            btnClear.Enabled = False
        End If


        ' ButtonClickState records the active mode: 0 weight, 1 S.G., 2 dictionary, 3 reports.
        ButtonClickState = 0
        HideReportButton()

        ' Each button gets a new Font built from its current one, so only the selected mode button
        ' ends up underlined.
        btnReports.Font = New Font(btnReports.Font, FontStyle.Regular)
        btnDictonay.Font = New Font(btnDictonay.Font, FontStyle.Regular)
        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnGemstoneEstimator.Font = New Font(btnGemstoneEstimator.Font, FontStyle.Regular)
        'Selected State
        btnWeightEstimator.Font = New Font(btnWeightEstimator.Font, FontStyle.Underline)

        Call ButtonCommonFun()

        txtCprice.Visible = True

        lblCprice.Visible = True
        lblCp.Visible = True
        lblCct.Visible = True
        txtCprice.Visible = True


        gbBn2.Enabled = True
        ' A new weight session starts with ToolStripButton2 disabled and ToolStripButton1 enabled.
        ToolStripButton2.Enabled = False
        ToolStripButton1.Enabled = True
        ' Re-runs the shape selection handler so the input fields match the shape currently
        ' selected.
        cboShape_SelectedIndexChanged(sender, e)

        gbReport.Hide()
        gbDic.Hide()
        gbEst.Hide()
        gbShape.Show()
        gbSG.Hide()
        gbInput.Show()
        gbRPT.Hide()
        gbSearch.Hide()
        gbUSB.Show()
        gbCal.Show()


        gbCal.Text = "Weight Calculation"

        lblCweight.Text = "Weight"
        lblCct.Text = "ct"
        lblCprice.Text = "Price"
        lblCp.Text = "$"

        lblCprice.Show()
        lblCp.Show()
        lblSpecification.Text = "Specification"
        lblHeading.Text = "Gemstone"
        lblHeading.Show()

    End Sub
    ''' <summary>
    ''' S.G. calculation mode (state 1): hides the price fields, disables the record navigator and
    ''' shows the S.G. input and estimation boxes.
    ''' </summary>
    Private Sub btnGemstoneEstimator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGemstoneEstimator.Click
        ButtonClickState = 1

        ' Same rule as weight mode, except that the S.G. input box is enabled instead of gbInput.
        If lblConnectusb.Text = "Connected" Then
            btnDownload.Enabled = True
            btnClear.Enabled = True
            gbSG.Enabled = True
        Else
            btnClear.Enabled = False
        End If

        lblHeading.Text = "Gemstone"
        HideReportButton()
        btnWeightEstimator.Font = New Font(btnWeightEstimator.Font, FontStyle.Regular)
        btnReports.Font = New Font(btnReports.Font, FontStyle.Regular)
        btnDictonay.Font = New Font(btnDictonay.Font, FontStyle.Regular)
        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnGemstoneEstimator.Font = New Font(btnGemstoneEstimator.Font, FontStyle.Underline)


        Call ButtonCommonFun()

        txtCprice.Visible = False
        lblCprice.Visible = False
        lblCp.Visible = False
        lblCct.Visible = False
        ' The statements inside do not start with a dot, so they set the form's own navigator
        ' items and not members of Bn2.
        With Bn2
            BindingNavigatorMoveFirstItem.Enabled = False
            BindingNavigatorMoveLastItem.Enabled = False
            BindingNavigatorMoveNextItem.Enabled = False
            BindingNavigatorMovePreviousItem.Enabled = False
        End With
        gbBn2.Enabled = False
        cboSshape_SelectedIndexChanged(sender, e)
        lblSweight.Text = "Weight"
        gbReport.Hide()
        gbDic.Hide()
        gbEst.Show()
        gbShape.Hide()
        gbInput.Hide()
        gbSG.Show()

        gbRPT.Hide()
        gbSearch.Hide()
        gbUSB.Show()
        gbCal.Show()

        ' The calculation box is relabelled for S.G., and its two caption labels now describe
        ' gemstones other than diamond, and diamond only.
        gbCal.Text = "S.G. Calculation"

        lblCweight.Text = "S.G."
        lblCct.Text = "of Gemstone(Exclude Diamond)"
        lblCp.Text = "of Diamond only"
        lblSpecification.Text = "Specification"
        lblHeading.Text = "Gemstone"
        lblHeading.Show()

    End Sub

    ''' <summary>
    ''' Opens the user's guide PDF from the application folder with the program the system
    ''' associates with PDF files.
    ''' </summary>
    Private Sub btnTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutorial.Click
        Dim strpath As String

        ' The path is built from the startup folder, so the guide must sit next to the executable.
        strpath = Application.StartupPath + "\User's Guide.pdf"

        If File.Exists(strpath) Then
            System.Diagnostics.Process.Start(strpath)
        Else
            MsgBox("File Does Not Exist")
        End If

        With Bn2
            BindingNavigatorMoveFirstItem.Enabled = False
            BindingNavigatorMoveLastItem.Enabled = False
            BindingNavigatorMoveNextItem.Enabled = False
            BindingNavigatorMovePreviousItem.Enabled = False
        End With

    End Sub

    ''' <summary>
    ''' Shows the contact form with focus on its website button, and disables the record navigator
    ''' buttons.
    ''' </summary>
    Private Sub btnContactUs_Click(sender As Object, e As EventArgs) Handles btnContactUs.Click
        frmContact.Show()
        frmContact.btnVisitWebsite.Focus()

        With Bn2
            BindingNavigatorMoveFirstItem.Enabled = False
            BindingNavigatorMoveLastItem.Enabled = False
            BindingNavigatorMoveNextItem.Enabled = False
            BindingNavigatorMovePreviousItem.Enabled = False
        End With

    End Sub

    ''' <summary>
    ''' Dictionary mode (state 2): loads every stone from allstone, binds it to the grid, the name
    ''' combo and the S.G., R.I. and hardness boxes, and then shows the search panels.
    ''' </summary>
    Private Sub btnDictonay_Click(sender As Object, e As EventArgs) Handles btnDictonay.Click
        ButtonClickState = 2
        Dim vsql As String
        HideReportButton()
        ' Selecting the first search field also raises cboSearch_TextChanged, which clears
        ' txtSearch.
        cboSearch.SelectedIndex = 0
        'Common State

        btnWeightEstimator.Font = New Font(btnWeightEstimator.Font, FontStyle.Regular)
        btnReports.Font = New Font(btnReports.Font, FontStyle.Regular)
        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnGemstoneEstimator.Font = New Font(btnGemstoneEstimator.Font, FontStyle.Regular)

        'Selected State
        btnDictonay.Font = New Font(btnDictonay.Font, FontStyle.Underline)
        btnDownload.Enabled = False

        lblSpecification.Text = "Results"
        lblHeading.Text = "Search"

        With Bn2
            BindingNavigatorMoveFirstItem.Enabled = False
            BindingNavigatorMoveLastItem.Enabled = False
            BindingNavigatorMoveNextItem.Enabled = False
            BindingNavigatorMovePreviousItem.Enabled = False
        End With

        gbBn2.Enabled = False
        gbSG.Enabled = False
        gbInput.Enabled = False

        ModuleConnect.Connect()
        clearGrid()
        ' The old bindings are removed first. Adding a second binding for the Text property of the
        ' same control raises an exception, and this handler runs on every click.
        ds.Tables.Clear()
        dtgSQL.DataSource = Nothing
        txtSG.DataBindings.Clear()
        txtRI.DataBindings.Clear()
        txtHardness.DataBindings.Clear()

        cboName.DataBindings.Clear()

        Try
            ' The column order here (StoneName, Sgrange, RI, HARDNESS) is what the header indexes
            ' set further down rely on.
            vsql = "select StoneName, Sgrange, RI , HARDNESS from allstone order by stonename"
            da = New OleDbDataAdapter(vsql, ConnObj)
            ds.Clear()
            da.Fill(ds, "MyQuery")

            ' DataSet table lookup ignores case, so "Myquery" finds the table filled as "MyQuery".
            If ds.Tables("Myquery").Rows.Count <> 0 Then

                dtgSQL.DataSource = ds.Tables("Myquery")

                With cboName
                    ' cboName and the three text boxes are bound to the same DataTable through the
                    ' form's BindingContext, so choosing a name moves the S.G., R.I. and hardness
                    ' boxes to that row.
                    .DataSource = ds.Tables("Myquery")
                    .DisplayMember = "stonename"
                End With

                SgBindings = New Binding("text", ds.Tables("Myquery"), "Sgrange")
                RiBindings = New Binding("text", ds.Tables("Myquery"), "ri")
                HardnessBindings = New Binding("text", ds.Tables("Myquery"), "hardness")

                txtSG.DataBindings.Add(SgBindings)
                txtRI.DataBindings.Add(RiBindings)
                txtHardness.DataBindings.Add(HardnessBindings)

                ' Bn gets a separate BindingSource over the same table. Its position is kept in
                ' step with cboName by cboName_SelectedIndexChanged and the navigator click
                ' handlers.
                dt = ds.Tables("Myquery")
                bs.DataSource = dt
                Bn.BindingSource = bs

            Else
                MessageBox.Show("Not Found In Record", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' The full exception text is shown, and the panels are still switched afterwards.
            MessageBox.Show(ex.ToString, "Error")

        End Try

        ' Index 0 is the stone name, so only columns 1 to 3 get the shorter headers.
        With dtgSQL
            .Columns(1).HeaderText = "S.G."
            .Columns(2).HeaderText = "R.I."
            .Columns(3).HeaderText = "Hardness"
        End With

        gbUSB.Hide()
        gbSearch.Show()
        gbShape.Hide()
        gbSG.Hide()
        gbInput.Hide()
        gbCal.Hide()
        gbReport.Hide()
        gbShape.Hide()
        gbEst.Hide()
        gbDic.Show()

        gbRPT.Show()
        btnClear.Enabled = True

    End Sub

    ''' <summary>
    ''' Reports mode (state 3): shows the report buttons and the input and calculation boxes with
    ''' price fields. Download is disabled here.
    ''' </summary>
    Private Sub btnReports_Click(sender As Object, e As EventArgs) Handles btnReports.Click
        ' Add, remove and clear are enabled only while the USB label reads "Connected".
        If lblConnectusb.Text = "Connected" Then
            btnClear.Enabled = True
            btnAdd.Enabled = True
            btnRemove.Enabled = True
        Else
            btnClear.Enabled = False
            btnAdd.Enabled = False
            btnRemove.Enabled = False
        End If

        ButtonClickState = 3
        ShowReportButton()
        'Common State

        btnWeightEstimator.Font = New Font(btnWeightEstimator.Font, FontStyle.Regular)
        btnDictonay.Font = New Font(btnDictonay.Font, FontStyle.Regular)
        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnGemstoneEstimator.Font = New Font(btnGemstoneEstimator.Font, FontStyle.Regular)
        btnReports.Font = New Font(btnReports.Font, FontStyle.Underline)


        ToolStripButton2.Enabled = True
        cboShape_SelectedIndexChanged(sender, e)


        txtCprice.Visible = True
        lblCct.Visible = True

        gbReport.Hide()
        gbEst.Hide()
        gbInput.Show()
        gbInput.Enabled = True
        gbSG.Hide()
        gbSG.Enabled = False
        gbRPT.Hide()
        gbSearch.Hide()
        gbUSB.Show()
        gbBn2.Enabled = True
        gbCal.Text = "Calculation"

        lblCweight.Text = "Weight"
        lblCct.Text = "ct"
        lblCprice.Text = "Price"
        lblCp.Text = "$"
        lblCprice.Show()
        lblCp.Show()

        gbCal.Show()
        gbCal.Enabled = True
        gbShape.Hide()
        gbDic.Hide()
        lblSpecification.Text = "Specification"
        lblHeading.Text = "Gemstone"
        lblHeading.Show()
        gbReport.Show()
        ' Num1 holds the number of stones in the report, so ToolStripButton2 stays disabled when
        ' the report is empty. This overrides the unconditional enable above.
        If Num1 = 0 Then
            ToolStripButton2.Enabled = False
        Else
            ToolStripButton2.Enabled = True
        End If
        btnDownload.Enabled = False
    End Sub


    ''' <summary>
    ''' After StopConnect, the estimator inputs and buttons are disabled. The dictionary name, S.G.,
    ''' R.I., hardness and search fields stay enabled, so dictionary search still works while
    ''' disconnected.
    ''' </summary>
    Private Sub btnDisconnect_Click(sender As Object, e As EventArgs) Handles btnDisconnect.Click
        StopConnect()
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
        txtwidth.Enabled = False
        txtDepth.Enabled = False
        txtUsd.Enabled = False
        cboEnter.Enabled = False
        btnCal.Enabled = False
        btnEnter.Enabled = False
        btnReset.Enabled = False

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

        txtLength.Enabled = False
        txtSdia.Enabled = False
        txtSearch.Enabled = True

    End Sub


    ''' <summary>
    ''' The navigator click handlers set one CheckOnClick flag as a marker before changing
    ''' cboName.Text. When a flag is set, this handler clears all four and leaves Position alone.
    ''' Otherwise the user picked a name, and its index is copied to Position, so picking the third
    ''' name sets Position to 2.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboName.SelectedIndexChanged
        If BindingNavigatorMoveNextItem1.CheckOnClick = True Or BindingNavigatorMoveFirstItem1.CheckOnClick = True _
                Or BindingNavigatorMoveLastItem1.CheckOnClick = True Or BindingNavigatorMovePreviousItem1.CheckOnClick = True Then
            BindingNavigatorCountItem1.Text = Bn.BindingSource.Count.ToString
            BindingNavigatorMoveNextItem1.CheckOnClick = False
            BindingNavigatorMoveFirstItem1.CheckOnClick = False
            BindingNavigatorMoveLastItem1.CheckOnClick = False
            BindingNavigatorMovePreviousItem1.CheckOnClick = False
        Else
            BindingNavigatorCountItem1.Text = Bn.BindingSource.Count.ToString
            Bn.BindingSource.Position = cboName.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Keeps cboName as a non-editable list, so setting its Text only selects an existing name.
    ''' </summary>
    Private Sub cboName_TextChanged(sender As Object, e As EventArgs) Handles cboName.TextChanged
        cboName.AutoCompleteSource = AutoCompleteSource.ListItems
        cboName.DropDownStyle = ComboBoxStyle.DropDownList
        cboName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Selects the previous stone by its name. For example, at Position 4 the name in row 3 is
    ''' assigned to cboName. Row order and combo order come from the same table, so the indexes line
    ''' up. If a name appears twice, its first match is selected.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousItem1_Click_1(sender As Object, e As EventArgs) Handles BindingNavigatorMovePreviousItem1.Click
        If Bn.BindingSource.Position > 0 Then
            Count = Bn.BindingSource.Position
            BindingNavigatorMovePreviousItem1.CheckOnClick = True
            cboName.Text = ds.Tables("Myquery").Rows(Count - 1).Item("Stonename").ToString
        End If
    End Sub

    ''' <summary>
    ''' Moves Bn to the first record, then selects the name in row 0 with the flag set, so the combo
    ''' does not reset Position.
    ''' </summary>
    Private Sub BindingNavigatorMoveFirstItem1_Click_1(sender As Object, e As EventArgs) Handles BindingNavigatorMoveFirstItem1.Click
        Bn.BindingSource.MoveFirst()
        Count = Bn.BindingSource.Position
        BindingNavigatorMoveFirstItem1.CheckOnClick = True
        cboName.Text = ds.Tables("Myquery").Rows(0).Item("Stonename").ToString
    End Sub

    ''' <summary>
    ''' The guard stops at the last record. With 10 rows and Position 9, nothing happens.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextItem1_Click_1(sender As Object, e As EventArgs) Handles BindingNavigatorMoveNextItem1.Click
        If Bn.BindingSource.Position < Bn.BindingSource.Count - 1 Then
            Count = Bn.BindingSource.Position
            BindingNavigatorMoveNextItem1.CheckOnClick = True
            cboName.Text = ds.Tables("Myquery").Rows(Count + 1).Item("Stonename").ToString
        End If
    End Sub

    ''' <summary>
    ''' Sets the MoveNext flag rather than the MoveLast one. cboName_SelectedIndexChanged treats any
    ''' of the four flags the same way.
    ''' </summary>
    Private Sub BindingNavigatorMoveLastItem1_Click_1(sender As Object, e As EventArgs) Handles BindingNavigatorMoveLastItem1.Click
        Bn.BindingSource.MoveLast()
        Count = Bn.BindingSource.Position
        BindingNavigatorMoveNextItem1.CheckOnClick = True
        cboName.Text = ds.Tables("Myquery").Rows(Count).Item("Stonename").ToString
    End Sub

    ''' <summary>
    ''' Starts a new report: clears the heading and the inputs, resets Num to 0, deletes every row
    ''' of customerusb, rebinds the report grid and sets Opfiles to the customer file set.
    ''' </summary>
    Private Sub NewToolStripButton1_Click(sender As Object, e As EventArgs) Handles NewToolStripButton1.Click
        txtheading.Text = ""
        ToolStripButton1.Enabled = True
        ToolStripButton2.Enabled = True
        SaveToolStripButton1.Enabled = True
        PrintToolStripButton1.Enabled = True

        btnClear_Click(sender, e)
        ' Clearing may leave rows selected, so ToolStripButton2 is disabled again because the new
        ' report is empty.
        ToolStripButton2.Enabled = False
        Num = 0
        showReport()

        Connectr()

        Dim vsql1 As String

        Try
            ' The DELETE runs through Fill. It returns no rows, so grdprint is bound to an empty
            ' table.
            vsql1 = "delete from customerusb"
            da1 = New OleDbDataAdapter(vsql1, ConnObjr)
            ds1.Clear()
            da1.Fill(ds1, "MyQuery")
            grdprint.DataSource = ds1.Tables("Myquery")

        Catch ex As Exception
            ' As in InsertFromDownload, a database error shows the generic message and ends the
            ' application.
            MessageBox.Show("Please contact your administrator!" & vbCrLf & "For more information, please refer to admin guide.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

        Call setGridreport()
        Opfiles = Opfilescustomer

    End Sub
End Class
