''' <summary>
''' Checks what LoadForm leaves on screen from a full set of user files: the combo list, the owned
''' and selected marks, and the point summary.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LoadShowsCombosOwnedMarksAndSummary()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        ' The blank line and the x line do not stop the load, and 港町's cards 1 and 2 still count
        ' as owned.
        WriteLines("user/Card.txt", "1", "", "x", "2", "3")
        WriteLines("user/Combo.txt", "@Limit" & vbTab & "150", "空" & vbTab & "1" & vbTab & "0", "秘宝" & vbTab & "0" & vbTab & "1")
        Dim f As MainForm = LoadForm()

        ' 150 - 45 - (30 - 3) = 78: 港町 owned and in the limit, 空 selected, 秘宝 favourite.
        Assert.Equal({"港町", "空", "秘宝"}, Column(f.ComboDataGridView, "Column2"))
        Assert.Equal({"○", "", ""}, Column(f.ComboDataGridView, "Column16"))
        Assert.Equal({"False", "True", "False"}, Column(f.ComboDataGridView, "Column6"))
        Assert.Equal("150", f.PointLimitLabel.Text)
        Assert.Equal("45", f.PointLabel.Text)
        Assert.Equal("3", f.CountLabel.Text)
        ' (150 - 45) / 27 free slots = 3.89, shown as 3.9.
        Assert.Equal("3.9", f.RestPtAvgLabel.Text)
        Assert.False(f.MainTabControl.TabPages.Contains(f.ManagerTabPage))
    End Sub

End Class
