''' <summary>
''' Drives the card list grid through MainForm on the shared Master combos. It checks the grid's
''' sort order, its row styles, and how its filters combine with the owned-card and selected-combo
''' files. Each test clears the program folder, writes the files it needs and builds the form with
''' LoadForm. It then changes filter boxes and reads the grid back column by column. Ownership is
''' shared state: a tick in the card grid changes what both the card filters and the combo search
''' see.
''' </summary>
Public Class CardListTests

    <Fact>
    Public Sub CardListIsSortedAndEachFilterNarrowsIt()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Card.txt", "3", "8")
        WriteLines("user/Combo.txt", "空" & vbTab & "1" & vbTab & "0")
        Dim f As MainForm = LoadForm()
        Invoke(f, "CardListTabPage_Enter", f.CardListTabPage, EventArgs.Empty)
        ' Only 空 is selected, so only its three cards show. 遺跡 comes first as the sole group 1
        ' card, then 象 (15pt) before 鷹 (5pt) in group 3.
        Assert.Equal({"遺跡", "象", "鷹"}, Column(f.CardDataGridView, "Column13"))
        Assert.Equal({"○", "○", "○"}, Column(f.CardDataGridView, "Column17"))
        ' Of cards 3 and 8 in Card.txt, only 3 (鷹) is in this list, so only its row reads True.
        Assert.Equal({"False", "False", "True"}, Column(f.CardDataGridView, "Column18"))

        ' Group up, points down, then number down (木 7 before 鷹 3, both 5pt).
        f.CardFilterComboSelectedCheckBox.Checked = False
        Assert.Equal({"寺", "遺跡", "金", "絵", "鯨", "象", "木", "鷹", "砂漠", "港"}, Column(f.CardDataGridView, "Column13"))
        f.CardFilterNotHaveCheckBox.Checked = False
        Assert.Equal({"寺", "鷹"}, Column(f.CardDataGridView, "Column13"))
        f.CardFilterHaveCheckBox.Checked = False
        ' With both ownership boxes clear, the ownership filter drops out and all ten cards return
        ' rather than none.
        Assert.Equal(10, f.CardDataGridView.Rows.Count)
        f.CardFilterNotHaveCheckBox.Checked = True
        Assert.Equal({"遺跡", "金", "絵", "鯨", "象", "木", "砂漠", "港"}, Column(f.CardDataGridView, "Column13"))
        f.CardFilterHaveCheckBox.Checked = True
        f.CardFilterCategoryComboBox.Text = "地理"
        Assert.Equal({"砂漠", "港"}, Column(f.CardDataGridView, "Column13"))
        ' A name indented with two ideographic spaces picks the single category 地理 (code 16). The
        ' bare name picks the whole group, which also holds 港・集落.
        f.CardFilterCategoryComboBox.Text = "　　地理"
        Assert.Equal({"砂漠"}, Column(f.CardDataGridView, "Column13"))
    End Sub

    <Fact>
    Public Sub RowsTakeTheStyleOfTheirGroup()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        Dim f As MainForm = LoadForm()
        f.CardFilterComboSelectedCheckBox.Checked = False

        Dim styles As String() = {"", "_cellStyle_Ibutsu", "_cellStyle_Takara", "_cellStyle_Seibutsu", "_cellStyle_Chiri"}
        Assert.Equal(10, f.CardDataGridView.Rows.Count)
        For Each row As DataGridViewRow In f.CardDataGridView.Rows
            Dim group As Integer = CInt(DirectCast(row.DataBoundItem, DataRowView)("CategoryGroup"))
            ' LoadForm gives each group field its own new style, so Assert.Same tells the groups
            ' apart. Index 0 is never reached, since every Master card has a group from 1 to 4.
            Assert.Same(Field(f, styles(group)), row.DefaultCellStyle)
        Next
    End Sub

    <Fact>
    Public Sub CardTickedInTheGridIsSeenByTheFiltersAndTheComboGrid()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Card.txt", "1")
        Dim f As MainForm = LoadForm()
        f.CardFilterComboSelectedCheckBox.Checked = False
        f.CardFilterCategoryComboBox.Text = "地理"
        ' A click on the first row's 所持 box: the cell goes into edit, its value toggled.
        Dim cell As DataGridViewCell = f.CardDataGridView.Rows(0).Cells("Column18")
        ' Row 0 is 砂漠, which sorts above 港 on points; before this, only card 1 (港) was owned.
        f.CardDataGridView.CurrentCell = cell
        f.CardDataGridView.BeginEdit(False)
        DirectCast(cell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        DirectCast(cell, IDataGridViewEditingCell).EditingCellValueChanged = True

        f.CardFilterNotHaveCheckBox.Checked = False
        Assert.Equal({"砂漠", "港"}, Column(f.CardDataGridView, "Column13"))
        f.CardFilterNotHaveCheckBox.Checked = True
        f.CardFilterHaveCheckBox.Checked = False
        ' Both 地理 cards are now owned, so the not-owned view is empty. 港町, whose two cards are now
        ' both owned, passes the search.
        Assert.Empty(f.CardDataGridView.Rows)
        Assert.Equal({"港町"}, Search(f))
        Assert.Equal({"○"}, Column(f.ComboDataGridView, "Column16"))
    End Sub

End Class
