Public Class UserFileTests

    <Fact>
    Public Sub CloseWritesUserFilesThatLoadBack()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Card.txt", "9", "2", "10", "8")
        Dim f As MainForm = LoadForm()
        f.PtLimit200RadioButton.Checked = True
        Dim rows As DataRowCollection = CType(Field(f, "_comboMasterDt"), DataTable).Rows
        rows(1)("IsSelected") = True
        rows(3)("IsFavorite") = True
        rows(3)("IsSelected") = True
        CloseForm(f)

        ' Owned numbers come out sorted as numbers, so 10 follows 9.
        Assert.Equal("2" & vbCrLf & "8" & vbCrLf & "9" & vbCrLf & "10" & vbCrLf, File.ReadAllText("user/Card.txt", Sjis))
        ' Only 空 and 秘宝, which are selected or favourite, get a line, in master order, as name,
        ' selected flag and favourite flag.
        Assert.Equal("@Limit" & vbTab & "200" & vbCrLf & "空" & vbTab & "1" & vbTab & "0" & vbCrLf & "秘宝" & vbTab & "1" & vbTab & "1" & vbCrLf,
                     File.ReadAllText("user/Combo.txt", Sjis))

        Dim g As MainForm = LoadForm()
        Assert.True(g.PtLimit200RadioButton.Checked)
        ' Both come back selected, so both show, although only 秘宝 has all its cards owned.
        Assert.Equal({"空", "秘宝"}, Column(g.ComboDataGridView, "Column2"))
        Assert.Equal({"True", "True"}, Column(g.ComboDataGridView, "Column6"))
        Assert.Equal({"False", "True"}, Column(g.ComboDataGridView, "Column15"))
        Assert.Equal({"", "○"}, Column(g.ComboDataGridView, "Column16"))
    End Sub

    <Fact>
    Public Sub UserComboFileSetsTheLimitAndSkipsShortLines()
        NewWorkDir()
        ' Each @Limit value checks its radio, which sets the label; an unknown one leaves 100pt.
        For Each limit As String() In {({"None", "---"}), ({"200", "200"}), ({"150", "150"}), ({"100", "100"}), ({"75", "100"})}
            WriteLines("user/Combo.txt", "@Limit" & vbTab & limit(0), "港町" & vbTab & "1", "空" & vbTab & "1" & vbTab & "1", "海" & vbTab & "0" & vbTab & "1")
            Dim f As New MainForm
            ' 150 is pre-checked only for the 100 case, so loading that value must move the radio
            ' back rather than leave the starting one.
            f.PtLimit150RadioButton.Checked = limit(0) = "100"
            Invoke(f, "LoadUserComboData")
            Assert.Equal(limit(1), f.PointLimitLabel.Text)
            ' The two-field 港町 line is skipped; the third field selects a combo and the fourth
            ' marks it as a favourite.
            Assert.Equal({"空"}, CType(Field(f, "_userComboName_Selected"), ArrayList).ToArray())
            Assert.Equal({"空", "海"}, CType(Field(f, "_userComboName_Favorite"), ArrayList).ToArray())
        Next
    End Sub

End Class
