Public Class CardListTests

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
        f.CardDataGridView.CurrentCell = cell
        f.CardDataGridView.BeginEdit(False)
        DirectCast(cell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        DirectCast(cell, IDataGridViewEditingCell).EditingCellValueChanged = True

        f.CardFilterNotHaveCheckBox.Checked = False
        Assert.Equal({"砂漠", "港"}, Column(f.CardDataGridView, "Column13"))
        f.CardFilterNotHaveCheckBox.Checked = True
        f.CardFilterHaveCheckBox.Checked = False
        Assert.Empty(f.CardDataGridView.Rows)
        Assert.Equal({"港町"}, Search(f))
        Assert.Equal({"○"}, Column(f.ComboDataGridView, "Column16"))
    End Sub

End Class
