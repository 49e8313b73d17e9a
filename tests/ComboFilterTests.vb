''' <summary>
''' Exercises the combo search filters. It covers the parent boxes that set their effect children,
''' the ownership, point-limit and selected filters, and the effect-tag boxes with the favourite
''' override. The filter tests build the form from the Master combos and user files. They read the
''' names the grid shows after each click of 検索 through Search.
''' </summary>
Public Class ComboFilterTests

    <Fact>
    Public Sub GroupTogglesSetOrClearTheirChildren()
        ' A bare MainForm is enough here, since the toggles act on the boxes alone, without data.
        Dim f As New MainForm
        Dim bonuses As CheckBox() = {f.Bonus4ptCheckBox, f.Bonus8ptCheckBox, f.Bonus16ptCheckBox, f.Bonus20ptCheckBox,
                                     f.Bonus18ptCheckBox, f.Bonus24ptCheckBox, f.Bonus30ptCheckBox}
        f.Bonus2CheckBox.Checked = True
        ' The seven bonus boxes are checked only after both parents are set, so this does not pin
        ' down which parent covers which child.
        f.Bonus3CheckBox.Checked = True
        Assert.All(bonuses, Sub(c) Assert.True(c.Checked))
        f.Bonus2CheckBox.Checked = False
        f.Bonus3CheckBox.Checked = False
        Assert.All(bonuses, Sub(c) Assert.False(c.Checked))

        ' 強化, 弱体化 and その他 check every child while one is clear, and clear them all once all are checked.
        For Each group As CheckBox() In {
                New CheckBox() {f.UpCheckBox, f.UpMeCheckBox, f.UpBothCheckBox},
                New CheckBox() {f.DownCheckBox, f.DownYouCheckBox, f.DownBothCheckBox},
                New CheckBox() {f.OtherCheckBox, f.BonusChangeCheckBox, f.CardOpenCheckBox, f.CardShuffleCheckBox, f.CardSelectCheckBox}}
            Dim children As CheckBox() = group.Skip(1).ToArray()
            ' One child is set first so the group is mixed when the parent is checked; the parent
            ' must then fill in the rest rather than clear them.
            children(0).Checked = True
            group(0).Checked = True
            Assert.All(children, Sub(c) Assert.True(c.Checked))
            group(0).Checked = False
            Assert.All(children, Sub(c) Assert.False(c.Checked))
        Next
        ' +20pt sits under the bonus parents, not under その他, so clearing その他 leaves it as it was.
        f.Bonus20ptCheckBox.Checked = True
        f.OtherCheckBox.Checked = True
        f.OtherCheckBox.Checked = False
        Assert.True(f.Bonus20ptCheckBox.Checked)
    End Sub

    <Fact>
    Public Sub OwnershipAndPointFiltersKeepSelectedCombos()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Card.txt", "1", "2", "3", "6", "7")
        WriteLines("user/Combo.txt", "空" & vbTab & "1" & vbTab & "0")
        ' Owned: 港町 and 海. 100 - 45 - (30 - 3) leaves 28pt, under every other combo.
        Dim f As MainForm = LoadForm()
        Assert.Equal({"空"}, Column(f.ComboDataGridView, "Column2"))
        ' At 150pt, 150 - 45 - 27 leaves 78. That is room for 港町 (30pt) and for 海 (40pt, whose 鷹
        ' is already counted in 空).
        f.PtLimit150RadioButton.Checked = True
        Assert.Equal({"港町", "空", "海"}, Search(f))
        f.ComboFilterHaveOnlyCheckBox.Checked = False
        ' 秘宝 is the only combo left that is not owned, and at 120pt it is still over the 78 left,
        ' so dropping the ownership filter adds nothing.
        Assert.Equal({"港町", "空", "海"}, Search(f))
        f.PtLimitNoneRadioButton.Checked = True
        Assert.Equal({"港町", "空", "海", "秘宝"}, Search(f))
        ' Once 空 is no longer forced in by its selection, only the two owned combos pass.
        f.ComboFilterSelectedComboCheckBox.Checked = False
        f.ComboFilterHaveOnlyCheckBox.Checked = True
        Assert.Equal({"港町", "海"}, Search(f))
    End Sub

    <Fact>
    Public Sub EffectBoxesFilterByTagAndFavouritesAreForcedIn()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Combo.txt", "空" & vbTab & "1" & vbTab & "0")
        Dim f As MainForm = LoadForm()
        For Each box As CheckBox In {f.ComboFilterHaveOnlyCheckBox, f.ComboFilterPointLimitOnlyCheckBox, f.ComboFilterSelectedComboCheckBox, f.ComboFilterFavoriteCheckbox}
            box.Checked = False
        Next
        Assert.Equal({"港町", "空", "海", "秘宝"}, Search(f))
        f.Bonus4ptCheckBox.Checked = True
        f.DownYouCheckBox.Checked = True
        ' The two boxes let in 港町 (+4pt) and 海 (相手弱体); 空 and 秘宝 match neither.
        Assert.Equal({"港町", "海"}, Search(f))

        ' A favourite ticked in the お気に column stays in the view, as the selected 空 does.
        f.ComboDataGridView.Rows(0).Cells("Column15").Value = True
        f.Bonus4ptCheckBox.Checked = False
        f.ComboFilterSelectedComboCheckBox.Checked = True
        f.ComboFilterFavoriteCheckbox.Checked = True
        Assert.Equal({"港町", "空", "海"}, Search(f))
    End Sub

End Class
