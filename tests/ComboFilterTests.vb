Public Class ComboFilterTests

    <Fact>
    Public Sub GroupTogglesSetOrClearTheirChildren()
        Dim f As New MainForm
        Dim bonuses As CheckBox() = {f.Bonus4ptCheckBox, f.Bonus8ptCheckBox, f.Bonus16ptCheckBox, f.Bonus20ptCheckBox,
                                     f.Bonus18ptCheckBox, f.Bonus24ptCheckBox, f.Bonus30ptCheckBox}
        f.Bonus2CheckBox.Checked = True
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
            children(0).Checked = True
            group(0).Checked = True
            Assert.All(children, Sub(c) Assert.True(c.Checked))
            group(0).Checked = False
            Assert.All(children, Sub(c) Assert.False(c.Checked))
        Next
        f.Bonus20ptCheckBox.Checked = True
        f.OtherCheckBox.Checked = True
        f.OtherCheckBox.Checked = False
        Assert.True(f.Bonus20ptCheckBox.Checked)
    End Sub

End Class
