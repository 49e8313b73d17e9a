''' <summary>
''' Checks that the combo read button turns an HTML list into dat/Combo.txt lines, replacing the
''' four Master combos, and that a new form then loads and shows them.
''' </summary>
Public Class ImportTests

    <Fact>
    Public Sub ImportReplacesTheLoadedMasterData()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("source.html",
            "<h2 title=""+4pt"">ボーナス+4</h2>",
            "<tr><td class=""cn"">港町</td><td class=""detail"">自分</td><td><span class=""disc15""><a href=""1"" class=""c"">港</a>(10)</span><span class=""disc16""><a href=""2"" class=""c"">砂漠</a>(20)</span></td></tr>",
            "<tr><td class=""cn"">三枚</td><td><span class=""disc1""><a href=""5"" class=""c"">遺跡</a>(25)</span><span class=""disc10""><a href=""3"" class=""c"">鷹</a>(5)</span><span class=""disc8""><a href=""7"" class=""c"">木</a>(5)</span></td></tr>")
        Dim f As MainForm = LoadForm()
        f.ComboDataSourceTextBox.Text = "source.html"
        Invoke(f, "ComboDataReadButton_Click", f.ComboDataReadButton, EventArgs.Empty)

        ' The h2 gives the effect code and caption, and each discN class gives category N. Each
        ' link gives the card number and name, and the brackets give the points. A row without a
        ' detail cell leaves that field empty.
        Assert.Equal("+4pt	ボーナス+4	港町	自分	1	15	港	10	2	16	砂漠	20	0	0		0" & vbCrLf &
                     "+4pt	ボーナス+4	三枚		5	1	遺跡	25	3	10	鷹	5	7	8	木	5" & vbCrLf,
                     File.ReadAllText("dat/Combo.txt", Sjis))
        Dim g As MainForm = LoadForm()
        ' No cards are owned, so the ownership filter must be off for either combo to show.
        g.ComboFilterHaveOnlyCheckBox.Checked = False
        Invoke(g, "DisplayComboMaster")
        Assert.Equal({"港町", "三枚"}, Column(g.ComboDataGridView, "Column2"))
        Assert.Equal({"砂漠 (20)", "鷹 (5)"}, Column(g.ComboDataGridView, "Column4"))
        Assert.Equal({"", "木 (5)"}, Column(g.ComboDataGridView, "Column7"))
    End Sub

End Class
