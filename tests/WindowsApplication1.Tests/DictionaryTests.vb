''' <summary>
''' Drives the gem dictionary on the main window through its toggle button, navigator, name box and
''' search box, then checks what the grid and the S.G., R.I. and hardness boxes show. Search is the
''' shared helper: it chooses the search field, types the text, clicks Search and reads back the
''' first grid column. Each search check is therefore a comparison of gem name lists. Every test
''' ends by checking which messages dialogs.Messages holds.
''' </summary>
Public Class DictionaryTests
    ''' <summary>
    ''' Setting SelectedItem to Nothing clears the field choice. The new-row placeholder is left
    ''' out, so an empty grid gives an empty list.
    ''' </summary>
    Private Shared Function Search(window As GARNOZO_New, field As String, value As String) As List(Of String)
        window.cboSearch.SelectedItem = field
        window.txtSearch.Text = value
        window.btnSearch.PerformClick()
        Return window.dtgSQL.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Select(Function(row) CStr(row.Cells(0).Value)).ToList()
    End Function

    <Fact>
    Public Sub DictionaryListsEveryGemAndMovesThroughThem()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = MainWindow()
                     ' Clicking the button twice still leaves the dictionary panel shown, as the
                     ' next assertion expects.
                     window.btnDictonay.PerformClick()
                     window.btnDictonay.PerformClick()
                     Assert.True(window.gbDic.Visible)
                     ' 151 gems are bound in an order that starts Actinolite, Agalmatolite, Agate
                     ' and ends with Zoisite. The navigator steps below depend on that order.
                     Assert.Equal(151, window.Bn.BindingSource.Count)
                     Assert.Equal({"StoneName", "S.G.", "R.I.", "Hardness"}, window.dtgSQL.Columns.Cast(Of DataGridViewColumn).Select(Function(column) column.HeaderText))
                     Assert.Equal("Actinolite", window.cboName.Text)
                     window.BindingNavigatorMoveNextItem1.PerformClick()
                     window.BindingNavigatorMoveNextItem1.PerformClick()
                     Assert.Equal("Agate", window.cboName.Text)
                     Assert.Equal("2.60-2.65", window.txtSG.Text)
                     window.BindingNavigatorMovePreviousItem1.PerformClick()
                     Assert.Equal("Agalmatolite", window.cboName.Text)
                     window.BindingNavigatorMoveLastItem1.PerformClick()
                     Assert.Equal("Zoisite", window.cboName.Text)
                     ' Next on the last gem and Previous on the first stay where they are.
                     window.BindingNavigatorMoveNextItem1.PerformClick()
                     Assert.Equal("Zoisite", window.cboName.Text)
                     window.BindingNavigatorMoveFirstItem1.PerformClick()
                     Assert.Equal("Actinolite", window.cboName.Text)
                     window.BindingNavigatorMovePreviousItem1.PerformClick()
                     Assert.Equal("Actinolite", window.cboName.Text)
                     ' Picking index 42 in the name box moves the binding position to the same
                     ' index and fills the detail boxes from Diamond's row.
                     window.cboName.SelectedIndex = 42
                     Assert.Equal("Diamond", window.cboName.Text)
                     Assert.Equal({"3.50-3.53", "2.417-2.419", "10"}, {window.txtSG.Text, window.txtRI.Text, window.txtHardness.Text})
                     Assert.Equal(42, window.Bn.BindingSource.Position)
                     Assert.Empty(dialogs.Messages)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchByNameSGRIAndHardness()
        OnUi(Sub()
                 Using dialogs As New Dialogs()
                     Dim window As GARNOZO_New = MainWindow()
                     window.btnDictonay.PerformClick()
                     ' A name search for "dia" is expected to match Diamond alone.
                     Assert.Equal({"Diamond"}, Search(window, "Name", "dia"))
                     ' Text with no search field chosen finds nothing and shows nothing.
                     Assert.Empty(Search(window, Nothing, "dia"))
                     ' An S.G. search for 3.52 is expected to list gems whose range takes in the
                     ' value, such as Diamond's 3.50-3.53, and not Ruby.
                     Dim bySG As List(Of String) = Search(window, "S.G.", "3.52")
                     Assert.Contains("Diamond", bySG)
                     Assert.Contains("Topaz", bySG)
                     Assert.Contains("Sphene", bySG)
                     Assert.DoesNotContain("Ruby", bySG)
                     Assert.Equal({"Diamond", "Stibiotantalite"}, Search(window, "R.I.", "2.418"))
                     Assert.Equal({"Diamond"}, Search(window, "Hardness", "10"))
                     ' After the hardness search, Diamond's details fill the boxes, so its S.G.
                     ' range shows.
                     Assert.Equal("3.50-3.53", window.txtSG.Text)
                     Assert.Empty(dialogs.Messages)
                     ' No gem matches 9.9, so one message is raised and the search box is emptied.
                     Search(window, "S.G.", "9.9")
                     Assert.Equal({"Not Found In Record"}, dialogs.Messages)
                     Assert.Equal("", window.txtSearch.Text)
                 End Using
             End Sub)
    End Sub
End Class
