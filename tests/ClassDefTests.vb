''' <summary>
''' Checks the CardInfo and ComboInfo parsers on their own, without a form: each parses a line,
''' names its parts and writes the line back unchanged. CardInfo reads a comma-separated number,
''' category, name and points. ComboInfo reads four tab-separated effect fields followed by three
''' such cards, sixteen fields in all.
''' </summary>
Public Class ClassDefTests

    <Fact>
    Public Sub CardInfoParsesSerializesAndNamesItsCategory()
        Dim card As New CardInfo("12,10,鷹,5")
        Assert.Equal("12,10,鷹,5", card.Serialize())
        Assert.Equal({"鷹 (5)", "鳥類", "生物"}, {card.CardCaption, card.CategoryName, card.CategoryGroupName})
        ' A line without fields gives zeros, an empty name, and empty captions and category names.
        Dim blank As New CardInfo(" ")
        Assert.Equal("0,0,,0", blank.Serialize())
        Assert.Equal({"", "", ""}, {blank.CardCaption, blank.CategoryName, blank.CategoryGroupName})
        ' A code outside 1 to 16 comes back as its own digits, with no group name and group 0.
        Dim unknown As New CardInfo("1,17,x,1")
        Assert.Equal({"17", ""}, {unknown.CategoryName, unknown.CategoryGroupName})
        Assert.Equal(0, unknown.CategoryGroup)
    End Sub

    <Fact>
    Public Sub CategoryCodesMapToTheNamesAndGroupsOfTheCardFilter()
        Dim names As String() = {"史跡", "宗教建築", "歴史遺物", "宗教遺物", "美術品", "財宝", "化石", "植物",
                                 "虫類", "鳥類", "小型生物", "中型生物", "大型生物", "海洋生物", "港・集落", "地理"}
        Dim groups As Integer() = {1, 1, 1, 1, 2, 2, 2, 3, 3, 3, 3, 3, 3, 3, 4, 4}
        For code As Integer = 1 To 16
            Dim card As New CardInfo With {.Category = code}
            Assert.Equal(names(code - 1), card.CategoryName)
            Assert.Equal(groups(code - 1), card.CategoryGroup)
        Next
        ' Codes 1, 5, 8 and 15 are the first codes of groups 1 to 4, so this reads each group's
        ' name once.
        Assert.Equal({"遺物", "宝物", "生物", "地理"}, {1, 5, 8, 15}.Select(Function(c) New CardInfo With {.Category = c}.CategoryGroupName).ToArray())
    End Sub

    <Fact>
    Public Sub ComboInfoReadsTwoOrThreeCardsAndWritesAllSixteenFields()
        For Each line As String In Master
            Assert.Equal(line, New ComboInfo(line).Serialize())
        Next
        Dim three As New ComboInfo(Master(1))
        Assert.Equal({"自分強化", "強化", "空", "自分"}, {three.EffectCode, three.EffectCaption, three.ComboName, three.EffectDetail})
        Assert.Equal({"鷹", "象", "遺跡"}, {three.CardInfo1.CardName, three.CardInfo2.CardName, three.CardInfo3.CardName})
        ' 45 is 5 + 15 + 25 for 鷹, 象 and 遺跡. 港町 below has a third card of zeros with no name, so
        ' it counts 2 cards and totals 10 + 20 = 30.
        Assert.Equal({45, 3}, {three.TotalPoint, three.CardCount})
        Dim two As New ComboInfo(Master(0))
        Assert.Equal({30, 2}, {two.TotalPoint, two.CardCount})

        ' A line that stops after the second card reads as a combo of two.
        Dim short12 As New ComboInfo("+4pt	ボーナス+4	港町	自分	1	15	港	10	2	16	砂漠	20")
        Assert.Equal({30, 2}, {short12.TotalPoint, short12.CardCount})
        ' Serializing pads the missing third card as 0, 0, an empty name and 0, which is exactly
        ' how Master(0) is written.
        Assert.Equal(Master(0), short12.Serialize())

        ' An empty effect code keeps its place, after the line feed that the reader leaves.
        Dim noCode As String = Master(1).Substring(Master(1).IndexOf(vbTab))
        Assert.Equal(noCode, New ComboInfo(vbLf & noCode).Serialize())
    End Sub

End Class
