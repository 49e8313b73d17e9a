''' <summary>
''' Checks the four summary labels as the limit radios and the selected combos change. The labels
''' are the limit, the points used, the cards used and the average points left per free slot.
''' </summary>
Public Class SummaryTests

    Private Shared Function Summary(ByVal f As MainForm) As String()
        Return {f.PointLimitLabel.Text, f.PointLabel.Text, f.CountLabel.Text, f.RestPtAvgLabel.Text}
    End Function

    <Fact>
    Public Sub LimitRadiosSetTheLimitAndTheRestAverage()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        WriteLines("user/Combo.txt", "空" & vbTab & "1" & vbTab & "0")
        Dim f As MainForm = LoadForm()

        ' 45pt on 3 of 30 cards: the average spreads what is left over the 27 free slots.
        f.PtLimit200RadioButton.Checked = True
        ' (200 - 45) / 27 = 5.74 and (100 - 45) / 27 = 2.04. With no limit, both the limit and the
        ' average show dashes.
        Assert.Equal({"200", "45", "3", "5.7"}, Summary(f))
        f.PtLimit150RadioButton.Checked = True
        Assert.Equal({"150", "45", "3", "3.9"}, Summary(f))
        f.PtLimit100RadioButton.Checked = True
        Assert.Equal({"100", "45", "3", "2.0"}, Summary(f))
        f.PtLimitNoneRadioButton.Checked = True
        Assert.Equal({"---", "45", "3", "----"}, Summary(f))
    End Sub

    <Fact>
    Public Sub SelectingCombosInTheGridCountsASharedCardOnce()
        NewWorkDir()
        WriteLines("dat/Combo.txt", Master)
        Dim f As MainForm = LoadForm()
        f.ComboFilterHaveOnlyCheckBox.Checked = False
        ' 秘宝, at 120pt, is over the default 100pt limit, so it is left out.
        Assert.Equal({"港町", "空", "海"}, Search(f))

        f.ComboDataGridView.Rows(1).Cells("Column6").Value = True
        ' Setting the bound cell updates the labels with no search.
        Assert.Equal({"100", "45", "3", "2.0"}, Summary(f))
        ' 空 and 海 share 鷹 (5pt).
        f.ComboDataGridView.Rows(2).Cells("Column6").Value = True
        ' 45 + 40 - 5 = 80 points over cards 3 to 7, and (100 - 80) / 25 = 0.8.
        Assert.Equal({"100", "80", "5", "0.8"}, Summary(f))
    End Sub

End Class
