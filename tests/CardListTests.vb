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

End Class
