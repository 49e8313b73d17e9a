''' <summary>
''' カード情報を読み書き
''' </summary>
Class CardInfo
    'CardInfo
    '=============================================
    'CardNo,Category,CardName,CardPointをもつ。
    '=============================================

    Friend CardNo As Int32 = 0
    ''' <summary>
    ''' Category codes 1 to 16 are the ones the lookup tables below recognise, and a value of 0 or
    ''' less means no category.
    ''' </summary>
    Friend Category As Int32 = 0
    Friend CardName As String = ""
    Friend CardPoint As Int32 = 0

    ''' <summary>
    ''' CategoryGroup（遺物、、）
    ''' </summary>
    Friend ReadOnly Property CategoryGroup As Int32
        Get
            ' A zero or negative category gives group 0 without doing the lookup.
            If Category <= 0 Then Return 0
            ' The Int32 Category is converted to text for the String parameter, so for example 9
            ' becomes "9" and maps to group 3.
            Return GetCategoryGroupNo(Category)
        End Get
    End Property

    ''' <summary>
    ''' CategoryGroupNoの集合で、名称を返す
    ''' </summary>
    Friend ReadOnly Property CategoryGroupName As String
        Get
            ' Group 0, or any number outside 1 to 4, gives an empty name.
            Return GetCategoryGroupName(CategoryGroup)
        End Get
    End Property

    ''' <summary>
    ''' Category値から名称を取得する
    ''' </summary>
    Friend ReadOnly Property CategoryName As String
        Get
            Dim catName As String = ""
            ' An unknown positive code falls back to its own digits, so Category 20 gives "20".
            If Category > 0 Then catName = GetCategoryName(Category)
            Return catName
        End Get
    End Property

    Friend ReadOnly Property CardCaption As String
        Get
            Dim cap As String = ""
            ' The caption is built only when there is a name, so CardName "X" with CardPoint 5
            ' gives "X (5)", while an empty name gives an empty caption whatever the points are.
            If CardName.Length > 0 Then
                cap = CardName & " (" & CardPoint.ToString() & ")"
            End If
            Return cap
        End Get
    End Property

    ''' <summary>
    ''' CategoryGroupNoから名称を取得する
    ''' </summary>
    Private Function GetCategoryGroupName(ByVal CategoryGroupNo As Int32) As String
        Dim ret As String = ""
        Select Case CategoryGroupNo
            Case 1 : ret = "遺物"
            Case 2 : ret = "宝物"
            Case 3 : ret = "生物"
            Case 4 : ret = "地理"
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Codes 1-4 map to group 1, 5-7 to group 2, 8-14 to group 3, 15-16 to group 4, and anything
    ''' else to 0, so a new category code must be added here and in GetCategoryName.
    ''' </summary>
    Private Function GetCategoryGroupNo(ByVal CategoryCode As String) As Int32
        Dim no As Int32 = 0
        Select Case CategoryCode
            Case "1" : no = 1
            Case "2" : no = 1
            Case "3" : no = 1
            Case "4" : no = 1
            Case "5" : no = 2
            Case "6" : no = 2
            Case "7" : no = 2
            Case "8" : no = 3
            Case "9" : no = 3
            Case "10" : no = 3
            Case "11" : no = 3
            Case "12" : no = 3
            Case "13" : no = 3
            Case "14" : no = 3
            Case "15" : no = 4
            Case "16" : no = 4
            Case Else : no = 0
        End Select
        Return no
    End Function

    Private Function GetCategoryName(ByVal CategoryCode As String) As String
        Dim ret As String = ""
        Select Case CategoryCode
            Case "1" : ret = "史跡"
            Case "2" : ret = "宗教建築"
            Case "3" : ret = "歴史遺物"
            Case "4" : ret = "宗教遺物"
            Case "5" : ret = "美術品"
            Case "6" : ret = "財宝"
            Case "7" : ret = "化石"
            Case "8" : ret = "植物"
            Case "9" : ret = "虫類"
            Case "10" : ret = "鳥類"
            Case "11" : ret = "小型生物"
            Case "12" : ret = "中型生物"
            Case "13" : ret = "大型生物"
            Case "14" : ret = "海洋生物"
            Case "15" : ret = "港・集落"
            Case "16" : ret = "地理"
            Case Else : ret = CategoryCode
        End Select
        Return ret
    End Function

    Sub New()
    End Sub

    ''' <summary>
    ''' 直列化された文字列からCardInfoをつくる
    ''' </summary>
    Sub New(ByVal serializedString As String)
        ' Blank or whitespace-only input leaves every field at its default; otherwise fewer than
        ' four parts, or a non-numeric number field, makes this throw.
        If serializedString.Trim().Length = 0 Then Return
        ' Parts are read in the order CardNo, Category, CardName, CardPoint, which is the order
        ' Serialize writes, so CardName must not contain a comma.
        Dim spl() As String = serializedString.Split(","c)
        CardNo = CInt(spl(0))
        Category = CInt(spl(1))
        CardName = spl(2)
        CardPoint = CInt(spl(3))
    End Sub

    ''' <summary>
    ''' 直列化された文字列にする
    ''' </summary>
    Friend Function Serialize() As String
        ' The output is four comma-joined parts, so New(card.Serialize()) rebuilds the same card
        ' as long as the name has no comma.
        Dim ret As String = ""
        ret &= CardNo.ToString()
        ret &= "," & Category.ToString()
        ret &= "," & CardName
        ret &= "," & CardPoint.ToString()
        Return ret
    End Function
End Class
''' <summary>
''' カードコンボの情報データを持つ
''' </summary>
Class ComboInfo
    'ComboInfo
    '=============================================
    'ComboName,EffectCode,EffectCaption,EffectDetail,
    'CardInfo1,CardInfo2,CardInfo3をもつ。
    '=============================================

    Friend ComboName As String = ""
    Friend EffectCode As String = ""
    Friend EffectCaption As String = ""
    Friend EffectDetail As String = ""
    ''' <summary>
    ''' Each combo always holds three card objects, and an unused slot stays a default card with an
    ''' empty name and 0 points.
    ''' </summary>
    Friend CardInfo1 As New CardInfo
    Friend CardInfo2 As New CardInfo
    Friend CardInfo3 As New CardInfo

    ''' <summary>
    ''' 合計点数
    ''' </summary>
    Friend ReadOnly Property TotalPoint As Int32
        Get
            Dim p As Int32 = 0
            ' CardPoint is already an Int32, so each check passes and this is a plain sum in which
            ' unused slots add 0; for example, points 3, 5 and an empty slot give 8.
            If IsNumeric(CardInfo1.CardPoint) Then p += CardInfo1.CardPoint
            If IsNumeric(CardInfo2.CardPoint) Then p += CardInfo2.CardPoint
            If IsNumeric(CardInfo3.CardPoint) Then p += CardInfo3.CardPoint
            Return p
        End Get
    End Property


    Friend ReadOnly Property CardCount As Int32
        Get
            Dim cnt As Int32 = 0
            ' Slots are counted by a non-blank name, not by points, so a named card with 0 points
            ' still counts.
            If CardInfo1.CardName.Trim().Length > 0 Then cnt += 1
            If CardInfo2.CardName.Trim().Length > 0 Then cnt += 1
            If CardInfo3.CardName.Trim().Length > 0 Then cnt += 1
            Return cnt
        End Get
    End Property

    Sub New()

    End Sub

    ''' <summary>
    ''' 直列化されたComboInfoデータを取り込む
    ''' </summary>
    Sub New(ByVal serializedString As String)
        ' Only line-end characters are trimmed, so the leading tab of an empty EffectCode stays.
        ' No field may contain a tab.
        Dim spl() As String = serializedString.Trim(ControlChars.Cr, ControlChars.Lf).Split(ControlChars.Tab)
        ' The index starts at -1 so the first Inc returns 0, and each later Inc returns the next
        ' field index.
        Dim idx As Int32 = -1
        EffectCode = spl(Inc(idx)).Trim()
        EffectCaption = spl(Inc(idx))
        ComboName = spl(Inc(idx))
        EffectDetail = spl(Inc(idx))

        ' Fields 0 to 3 hold the effect and combo text, 4 to 7 the first card, and 8 to 11 the
        ' second.
        CardInfo1.CardNo = CInt(spl(Inc(idx)))
        CardInfo1.Category = CInt(spl(Inc(idx)))
        CardInfo1.CardName = spl(Inc(idx))
        CardInfo1.CardPoint = CInt(spl(Inc(idx)))

        CardInfo2.CardNo = CInt(spl(Inc(idx)))
        CardInfo2.Category = CInt(spl(Inc(idx)))
        CardInfo2.CardName = spl(Inc(idx))
        CardInfo2.CardPoint = CInt(spl(Inc(idx)))

        ' The third card is read only when at least 13 fields exist, and it then needs all 16, or
        ' the index goes out of range.
        If spl.Length - 1 > idx Then
            CardInfo3.CardNo = CInt(spl(Inc(idx)))
            CardInfo3.Category = CInt(spl(Inc(idx)))
            CardInfo3.CardName = spl(Inc(idx))
            CardInfo3.CardPoint = CInt(spl(Inc(idx)))
        End If
    End Sub

    ''' <summary>
    ''' 直列化された文字列にする
    ''' </summary>
    Friend Function Serialize() As String
        Dim ret As String = ""
        ' All 16 fields are always written, so an unused third card is stored as 0, 0, empty, 0
        ' and is read back as those same defaults.
        ret = EffectCode
        ret &= vbTab & EffectCaption
        ret &= vbTab & ComboName
        ret &= vbTab & EffectDetail
        ret &= vbTab & CStr(CardInfo1.CardNo)
        ret &= vbTab & CStr(CardInfo1.Category)
        ret &= vbTab & CardInfo1.CardName
        ret &= vbTab & CStr(CardInfo1.CardPoint)
        ret &= vbTab & CStr(CardInfo2.CardNo)
        ret &= vbTab & CStr(CardInfo2.Category)
        ret &= vbTab & CardInfo2.CardName
        ret &= vbTab & CStr(CardInfo2.CardPoint)
        ret &= vbTab & CStr(CardInfo3.CardNo)
        ret &= vbTab & CStr(CardInfo3.Category)
        ret &= vbTab & CardInfo3.CardName
        ret &= vbTab & CStr(CardInfo3.CardPoint)
        Return ret
    End Function

    ''' <summary>
    ''' The counter is passed ByRef so that the caller's counter advances, and the new value is
    ''' returned so it can be used directly as an index.
    ''' </summary>
    Private Function Inc(ByRef int As Int32) As Int32
        int += 1
        Return int
    End Function
End Class
