Imports System.Text.RegularExpressions
Imports System.IO

Public Class MainForm

    Dim _formInfoKeeper As FormInfoKeeper
    ''' <summary>
    ''' Parsed combos. The grids read the tables below instead.
    ''' </summary>
    Dim _comboMasterList As ArrayList
    Dim _comboMasterDt As DataTable
    Dim _cardMasterDt As DataTable

    ''' <summary>
    ''' Holds Int32 card numbers. Contains and Remove depend on boxed Int32 equality, so every value
    ''' added must be Int32.
    ''' </summary>
    Dim _userCardNoList As ArrayList        '所持カード一覧
    Dim _userComboName_Selected As ArrayList    '採用中コンボ名一覧
    Dim _userComboName_Favorite As ArrayList

    ''' <summary>
    ''' Rebuilt on every SelectedComboSummaryCalc; UpdateCardMaster reads it to mark cards.
    ''' </summary>
    Dim _selectedCombosCardNo As ArrayList  'コンボを組むためにすでに使用されているカードNo一覧

    '色揃え用
    Dim _cellStyle_Ibutsu As DataGridViewCellStyle
    Dim _cellStyle_Takara As DataGridViewCellStyle
    Dim _cellStyle_Seibutsu As DataGridViewCellStyle
    Dim _cellStyle_Chiri As DataGridViewCellStyle

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        _cellStyle_Ibutsu = New DataGridViewCellStyle
        _cellStyle_Takara = New DataGridViewCellStyle
        _cellStyle_Seibutsu = New DataGridViewCellStyle
        _cellStyle_Chiri = New DataGridViewCellStyle

        _cellStyle_Ibutsu.BackColor = Color.FromArgb(255, 220, 220)
        _cellStyle_Takara.BackColor = Color.FromArgb(255, 255, 220)
        _cellStyle_Seibutsu.BackColor = Color.FromArgb(220, 255, 255)
        _cellStyle_Chiri.BackColor = Color.FromArgb(220, 255, 220)

        _formInfoKeeper = New FormInfoKeeper(Me)

        ' The user files must load before the master data. LoadComboMasterData reads the selected
        ' and favorite name lists to fill IsSelected and IsFavorite, and it ends with the summary
        ' that needs them. Radio changes raised while LoadUserComboData applies @Limit reach
        ' SelectedComboSummaryCalc while _comboMasterDt is still Nothing, so that call returns
        ' early.
        LoadUserCardData()
        LoadUserComboData()
        LoadComboMasterData()


        '管理者用
        Me.MasterDataFolderTextbox.Text = Declares.Path_MasterDataDir
        Me.UserDataFolderTextbox.Text = Declares.Path_UserDataDir


        'GUI更新
        DisplayComboMaster()

        ' The manager tab is removed from the tab control, so its folder paths and source import
        ' cannot be reached from the UI. The page object and its handlers remain.
        Me.MainTabControl.TabPages.Remove(Me.ManagerTabPage)

        'ライセンスチェック
        Dim limit As String
        Dim toDay As String
        toDay = DateTime.Now.ToString("yyyyMMdd")
        limit = "20111130"
        ' Fixed-width yyyyMMdd strings compare in the same order as the dates, so a string
        ' comparison is enough.
        If toDay > limit Then
            Me.Enabled = False
            MsgBox("使用期限を過ぎました。", MsgBoxStyle.Exclamation)
            Me.Close()
        End If

    End Sub

#Region "初期処理"

    '--------------------------------------------------------------------------------------------------------------
    '  処理名：ユーザーデータの読み込み
    '
    '
    '  機能：ユーザーカードNo情報を読み込む
    '
    '　戻り：
    '
    '　備考：
    '
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub LoadUserCardData()

        Try
            _userCardNoList = New ArrayList

            'データ読み込み
            Dim cardDataFile As String
            cardDataFile = Declares.Path_UserCardFile
            ' Without the file no card counts as owned.
            If File.Exists(cardDataFile) = False Then
                '読み込みデータがない場合(初XP
                Return
            End If
            Dim sr As New StreamReader(cardDataFile, Declares.Encoding_SJIS)
            Dim fileBody As String
            fileBody = sr.ReadToEnd
            sr.Close()
            Dim lines As String() = fileBody.Split(ControlChars.CrLf)
            For Each line As String In lines

                ' Blank and non-numeric lines are skipped rather than failing the whole load.
                If line.Trim.Length = 0 Then Continue For
                If IsNumeric(line) = False Then Continue For
                _userCardNoList.Add(CInt(line))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub LoadUserComboData()

        Try

            _userComboName_Selected = New ArrayList
            _userComboName_Favorite = New ArrayList

            'データ読み込み
            Dim comboListPath As String
            comboListPath = Declares.Path_UserComboFile
            ' Without the file no combo is selected or favorite, and the designer's 100 pt limit
            ' stays.
            If File.Exists(comboListPath) = False Then
                '読み込みデータがない場合(初XP
                Return
            End If
            Dim sr As New StreamReader(comboListPath, Declares.Encoding_SJIS)
            Dim fileBody As String
            fileBody = sr.ReadToEnd
            sr.Close()
            Dim lines As String() = fileBody.Split(ControlChars.CrLf)
            Dim line As String
            Dim columns As String()
            Dim comboName As String
            Dim favoriteFlg, selectedFlg As String

            For Each line In lines

                If line.Trim.Length = 0 Then Continue For

                ' Lines starting with "@" are settings. All other lines are combo entries.
                If line.Substring(0, 1) = "@" Then
                    columns = line.Split(ControlChars.Tab)
                    Select Case columns(0)
                        ' Unknown values leave the designer default, 100 pt, checked. Setting
                        ' Checked raises the radio handlers, which set PointLimitLabel.
                        Case "@Limit"
                            If columns(1) = "None" Then Me.PtLimitNoneRadioButton.Checked = True
                            If columns(1) = "200" Then Me.PtLimit200RadioButton.Checked = True
                            If columns(1) = "150" Then Me.PtLimit150RadioButton.Checked = True
                            If columns(1) = "100" Then Me.PtLimit100RadioButton.Checked = True
                    End Select
                Else
                    ' Column order is name, selected flag, favorite flag, the same order the
                    ' closing handler writes. Only "1" sets a flag, and lines with fewer than
                    ' three columns are skipped.
                    columns = line.Split(ControlChars.Tab)
                    If columns.Length < 3 Then Continue For
                    comboName = columns(0).Trim
                    favoriteFlg = columns(2).Trim
                    selectedFlg = columns(1).Trim
                    If selectedFlg = "1" Then _userComboName_Selected.Add(comboName)
                    If favoriteFlg = "1" Then _userComboName_Favorite.Add(comboName)
                End If

            Next


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub LoadComboMasterData()

        Try

            'カードデータ読込
            If File.Exists(Declares.Path_ComboDataFile) = False Then Return
            ' Each non-blank line holds one serialized combo, as written by
            ' ComboDataReadButton_Click. Without the file both tables stay Nothing and no summary
            ' runs.
            Dim sr As New StreamReader(Declares.Path_ComboDataFile, Declares.Encoding_SJIS)
            Dim fileBody As String = sr.ReadToEnd
            sr.Close()
            Dim lines As String() = fileBody.Split(ControlChars.CrLf)
            Dim line As String
            _comboMasterList = New ArrayList
            Dim comboInfo As ComboInfo
            For Each line In lines
                If line.Trim.Length = 0 Then Continue For
                comboInfo = New ComboInfo(line)
                _comboMasterList.Add(comboInfo)
            Next

            'コンボデータ用データテーブル作成
            Dim comboDt As New DataTable
            comboDt.TableName = "ComboMaster"
            comboDt.Columns.Add("IsFavorite", GetType(Boolean))               'お気に入りフラグ
            comboDt.Columns.Add("IsSelected", GetType(Boolean))              '選択中フラグ
            ' Holds "○" or empty text, not a Boolean, because the combo filter compares it with
            ' '○'.
            comboDt.Columns.Add("IsCardHave")             '所持チェック"○"
            comboDt.Columns.Add("ComboName")             'コンボ名
            comboDt.Columns.Add("EffectCode")                    '効果コードName
            comboDt.Columns.Add("EffectCaption")                    '効果コードName
            comboDt.Columns.Add("EffectDetail")
            comboDt.Columns.Add("CardCount", GetType(Int32))
            comboDt.Columns.Add("TotalPoint", GetType(Int32))
            comboDt.Columns.Add("CategoryCaption1")
            comboDt.Columns.Add("CategoryCaption2")
            comboDt.Columns.Add("CategoryCaption3")
            comboDt.Columns.Add("CardCaption1")
            comboDt.Columns.Add("CardCaption2")
            comboDt.Columns.Add("CardCaption3")
            comboDt.Columns.Add("ComboInfo")

            For Each combo As ComboInfo In _comboMasterList
                Dim dr As DataRow
                dr = comboDt.NewRow
                dr("IsFavorite") = _userComboName_Favorite.Contains(combo.ComboName)
                dr("IsSelected") = _userComboName_Selected.Contains(combo.ComboName)
                dr("EffectCode") = combo.EffectCode
                dr("EffectCaption") = combo.EffectCaption
                dr("EffectDetail") = combo.EffectDetail
                dr("ComboName") = combo.ComboName
                dr("TotalPoint") = combo.TotalPoint
                dr("CardCount") = combo.CardCount
                dr("CategoryCaption1") = combo.CardInfo1.CategoryName
                dr("CategoryCaption2") = combo.CardInfo2.CategoryName
                dr("CategoryCaption3") = combo.CardInfo3.CategoryName
                dr("CardCaption1") = combo.CardInfo1.CardCaption
                dr("CardCaption2") = combo.CardInfo2.CardCaption
                dr("CardCaption3") = combo.CardInfo3.CardCaption
                ' The serialized combo is kept in the row, so later passes rebuild ComboInfo from
                ' the row itself without a separate list kept in step with the table.
                dr("ComboInfo") = combo.Serialize
                comboDt.Rows.Add(dr)
            Next
            _comboMasterDt = comboDt


            'カードマスタ生成
            Dim cardDt As New DataTable
            Dim dr1, dr2, dr3 As DataRow

            cardDt.TableName = "CardMaster"
            cardDt.Columns.Add("IsComboSelected", GetType(String))         '選択カード
            cardDt.Columns.Add("IsCardHave", GetType(Boolean))             '所持カード（チェックボックス)
            cardDt.Columns.Add("IsCardHave_Filter", GetType(Boolean))     '所持フィルター
            cardDt.Columns.Add("CardNo", GetType(Int32))             'カードNo
            cardDt.Columns.Add("CategoryGroup", GetType(Int32))
            cardDt.Columns.Add("Category", GetType(Int32))
            cardDt.Columns.Add("CategoryGroupCaption", GetType(String))
            cardDt.Columns.Add("CategoryCaption", GetType(String))
            cardDt.Columns.Add("CardName", GetType(String))             'カード名
            cardDt.Columns.Add("CardPoint", GetType(Int32))          'カードポイント
            cardDt.Columns.Add("CardInfo", GetType(String))             'カード情報

            ' One card row per distinct CardNo across all combos. The first combo naming a card
            ' supplies its other fields, and slots with an empty name are skipped.
            Dim used As New ArrayList
            For Each combo As ComboInfo In _comboMasterList
                If combo.CardInfo1 Is Nothing = False Then
                    If combo.CardInfo1.CardName.Length > 0 Then
                        If used.Contains(combo.CardInfo1.CardNo) = False Then
                            dr1 = cardDt.NewRow
                            dr1("IsComboSelected") = ""
                            ' Ownership is filled in by UpdateCardMaster on each display.
                            dr1("IsCardHave") = False
                            dr1("CardNo") = combo.CardInfo1.CardNo
                            dr1("CategoryGroup") = combo.CardInfo1.CategoryGroup
                            dr1("CategoryGroupCaption") = combo.CardInfo1.CategoryGroupName
                            dr1("Category") = combo.CardInfo1.Category
                            dr1("CategoryCaption") = combo.CardInfo1.CategoryName
                            dr1("CardName") = combo.CardInfo1.CardName
                            dr1("CardPoint") = combo.CardInfo1.CardPoint
                            dr1("CardInfo") = combo.CardInfo1.Serialize
                            cardDt.Rows.Add(dr1)
                            used.Add(combo.CardInfo1.CardNo)
                        End If
                    End If
                End If
                If combo.CardInfo2 Is Nothing = False Then
                    If combo.CardInfo2.CardName.Length > 0 Then
                        If used.Contains(combo.CardInfo2.CardNo) = False Then
                            dr2 = cardDt.NewRow
                            dr2("IsComboSelected") = ""
                            dr2("IsCardHave") = False
                            dr2("CardNo") = combo.CardInfo2.CardNo
                            dr2("CategoryGroup") = combo.CardInfo2.CategoryGroup
                            dr2("CategoryGroupCaption") = combo.CardInfo2.CategoryGroupName
                            dr2("Category") = combo.CardInfo2.Category
                            dr2("CategoryCaption") = combo.CardInfo2.CategoryName
                            dr2("CardName") = combo.CardInfo2.CardName
                            dr2("CardPoint") = combo.CardInfo2.CardPoint
                            dr2("CardInfo") = combo.CardInfo2.Serialize
                            cardDt.Rows.Add(dr2)
                            used.Add(combo.CardInfo2.CardNo)
                        End If
                    End If
                End If
                If combo.CardInfo3 Is Nothing = False Then
                    If combo.CardInfo3.CardName.Length > 0 Then
                        If used.Contains(combo.CardInfo3.CardNo) = False Then
                            dr3 = cardDt.NewRow
                            dr3("IsComboSelected") = ""
                            dr3("IsCardHave") = False
                            dr3("CardNo") = combo.CardInfo3.CardNo
                            dr3("CategoryGroup") = combo.CardInfo3.CategoryGroup
                            dr3("CategoryGroupCaption") = combo.CardInfo3.CategoryGroupName
                            dr3("Category") = combo.CardInfo3.Category
                            dr3("CategoryCaption") = combo.CardInfo3.CategoryName
                            dr3("CardName") = combo.CardInfo3.CardName
                            dr3("CardPoint") = combo.CardInfo3.CardPoint
                            dr3("CardInfo") = combo.CardInfo3.Serialize
                            cardDt.Rows.Add(dr3)
                            used.Add(combo.CardInfo3.CardNo)
                        End If
                    End If
                End If
            Next
            _cardMasterDt = cardDt


            ' Runs last because it reads IsSelected from the finished combo table.
            SelectedComboSummaryCalc() '選択されたコンボの集計

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

#End Region

#Region "初期処理（コンボ一覧）"
    '--------------------------------------------------------------------------------------------------------------
    '  処理名：検索コンボ一覧 表示
    '  機能：
    '　戻り：
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub DisplayComboMaster()

        OBNORO.Common.Layout.SuspendLayout(Me.ComboDataGridView)

        Me.ComboDataGridView.DataSource = Nothing
        ' Ownership marks are refreshed before the filter is built, so changes made on the card
        ' tab count for "IsCardHave = '○'". The grid is detached while the rows change.
        UpdateComboMaster()

        '--- フィルター条件構築 ----
        '条件1.所持状況
        Dim filterText, codeGroup As String
        filterText = ""
        codeGroup = ""

        ' Every checked CheckBox in this group with a non-empty Tag adds its Tag to the EffectCode
        ' IN list. The parent and option boxes have empty Tags and are skipped that way. Tags are
        ' wrapped in single quotes, so a Tag must not contain one. With no effect box checked
        ' there is no effect condition.
        For Each co As Object In Me.FilterGroupBox.Controls
            If TypeOf (co) Is CheckBox = False Then Continue For
            Dim chk As CheckBox = DirectCast(co, CheckBox)
            If chk.Tag.ToString = "" Then Continue For
            If chk.Checked = False Then Continue For
            If codeGroup.Length = 0 Then
                codeGroup = "'" & chk.Tag.ToString & "'"
            Else
                codeGroup &= ", '" & chk.Tag.ToString & "'"
            End If
        Next
        If codeGroup.Length > 0 Then filterText = "( EffectCode IN (" & codeGroup & ") )"


        If Me.ComboFilterHaveOnlyCheckBox.Checked Then
            If filterText.Length > 0 Then
                filterText &= " AND (IsCardHave = '○')"
            Else
                filterText = "(IsCardHave = '○')"
            End If
        End If

        If Me.ComboFilterPointLimitOnlyCheckBox.Checked Then
            ' With no limit the label holds "---", which CInt cannot read, so the point condition
            ' is skipped entirely.
            If PtLimitNoneRadioButton.Checked = False Then
                '制約ポイント
                Dim count As Integer = 0
                Dim pt As Integer = 0
                ' ptMax is the remaining points minus the remaining card slots. Example: a limit
                ' of 100 with 60 pt used on 20 of 30 cards gives 40 − 10 = 30, so only combos of
                ' 30 pt or less stay.
                pt = CInt(Me.PointLimitLabel.Text) - CInt(Me.PointLabel.Text) '残りのポイント（5枚はいっていればそれを差し引いて残りのポイントと読みかえる）
                count = CInt(Me.CountMaxLabel.Text) - CInt(Me.CountLabel.Text)
                Dim ptMax As Integer = 0
                ptMax = pt - count
                If filterText.Length > 0 Then
                    filterText &= " AND (TotalPoint <= " & ptMax & ")"
                Else
                    filterText = "(TotalPoint <= " & ptMax & ")"
                End If
            End If
        End If

        ' Forced rows are ORed onto the whole filter built so far, so they show whatever their
        ' effect, ownership or points. With no filter every row already shows, so the text stays
        ' empty.
        If Me.ComboFilterSelectedComboCheckBox.Checked Then
            If filterText.Length > 0 Then
                filterText = "(" & filterText & ") OR (IsSelected = true)"
            Else
                filterText = ""
            End If
        End If
        If Me.ComboFilterFavoriteCheckbox.Checked Then
            If filterText.Length > 0 Then
                filterText = "(" & filterText & ") OR (IsFavorite = true)"
            Else
                filterText = ""
            End If
        End If


        Dim dv As New DataView
        dv.Table = _comboMasterDt
        dv.RowFilter = filterText

        ' Only the designer columns are shown, each bound by DataPropertyName. Renaming a
        ' DataTable column means changing the matching designer column too.
        Me.ComboDataGridView.AutoGenerateColumns = False
        Me.ComboDataGridView.DataSource = dv

        Me.ComboDataGridView.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        Me.ComboDataGridView.AllowUserToResizeColumns = True
        Me.ComboDataGridView.Refresh()

        OBNORO.Common.Layout.ResumeLayout(Me.ComboDataGridView)

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    '  処理名：検索ボタン クリック処理
    '
    '
    '  機能：ソースファイルからコンボマスターファイルを作成する
    '
    '　戻り：
    '
    '　備考：
    '
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub ComboDataReadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDataReadButton.Click

        Dim comboDataPath As String = Declares.Path_ComboDataFile

        Dim line, fileBody, selectedPath As String
        Dim lines As String()
        Dim sw As StreamWriter = Nothing

        Dim comboList As ArrayList = New ArrayList
        Try
            selectedPath = ComboDataSourceTextBox.Text
            If File.Exists(selectedPath) = False Then

                MsgBox("ソースファイルが選択されていません。", MsgBoxStyle.Information)
                Return

            End If

            Dim sr As New StreamReader(selectedPath, Declares.Encoding_SJIS)
            fileBody = sr.ReadToEnd
            lines = fileBody.Split(ControlChars.CrLf)
            sr.Close()

            ' The source is scanned line by line, so every match must sit on one line. An h2
            ' header sets the effect code (title) and caption for every combo row after it, until
            ' the next header.
            Dim regEffect As New Regex("\<h2 title=""(.+?)""\>(.+?)\<\/h2\>")
            Dim regCombo As New Regex("<td class=""cn"">(.+?)</td>")
            Dim regEffectDetail As New Regex("<td class=""detail"">(.+?)</td>")
            ' Groups: 1 is the number after "disc" (Category), 2 the href (CardNo), 4 the card
            ' name, 5 the text in parentheses (CardPoint). Group 3 is not used. CInt on groups 1,
            ' 2 and 5 means non-numeric text aborts the import.
            Dim regCard As New Regex("<span class=""disc(.+?)""><a href=""(.+?)"" class=""(.+?)"">(.+?)</a>\((.+?)\)</span>")

            Dim match As Match
            Dim matchs As MatchCollection
            Dim curr As ComboInfo
            Dim currentEffectCode, currentEffectCaption As String
            currentEffectCode = ""
            currentEffectCaption = ""
            Dim idx As Integer

            For Each line In lines

                match = regEffect.Match(line)
                If match.Success = True Then
                    '効果ヘッダー
                    currentEffectCode = match.Groups(1).Value
                    currentEffectCaption = match.Groups(2).Value
                    Continue For
                End If

                match = regCombo.Match(line)
                If match.Success = True Then
                    'コンボ名
                    curr = New ComboInfo
                    curr.EffectCode = currentEffectCode
                    curr.EffectCaption = currentEffectCaption
                    curr.ComboName = match.Groups(1).Value

                    match = regEffectDetail.Match(line)
                    If match.Success = True Then
                        '効果詳細
                        curr.EffectDetail = match.Groups(1).Value
                    End If

                    matchs = regCard.Matches(line)
                    ' Only the first three card matches are kept; further matches on the line are
                    ' ignored.
                    For idx = 0 To matchs.Count - 1
                        match = matchs(idx)
                        Select Case idx
                            Case 0
                                curr.CardInfo1.Category = CInt(match.Groups(1).Value)
                                curr.CardInfo1.CardNo = CInt(match.Groups(2).Value)
                                curr.CardInfo1.CardName = match.Groups(4).Value
                                curr.CardInfo1.CardPoint = CInt(match.Groups(5).Value)
                            Case 1
                                curr.CardInfo2.Category = CInt(match.Groups(1).Value)
                                curr.CardInfo2.CardNo = CInt(match.Groups(2).Value)
                                curr.CardInfo2.CardName = match.Groups(4).Value
                                curr.CardInfo2.CardPoint = CInt(match.Groups(5).Value)
                            Case 2
                                curr.CardInfo3.Category = CInt(match.Groups(1).Value)
                                curr.CardInfo3.CardNo = CInt(match.Groups(2).Value)
                                curr.CardInfo3.CardName = match.Groups(4).Value
                                curr.CardInfo3.CardPoint = CInt(match.Groups(5).Value)
                        End Select
                    Next

                    comboList.Add(curr)
                    Continue For
                End If

            Next

            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(comboDataPath)) = False Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(comboDataPath))
            End If

            ' The writer opens only after the whole source is parsed, so a parse failure leaves
            ' the existing master file as it was. False overwrites, and Shift_JIS matches the
            ' reader.
            sw = New StreamWriter(comboDataPath, False, Declares.Encoding_SJIS)
            sw.NewLine = ControlChars.CrLf
            Dim combo As ComboInfo
            For Each combo In comboList
                sw.WriteLine(combo.Serialize)
            Next

            ' Only the list is replaced. The grid tables are built in LoadComboMasterData.
            _comboMasterList = comboList


        Catch ex As Exception
            MsgBox("ソースファイル解析に失敗しました。", MsgBoxStyle.Exclamation)
            Return
        Finally
            If sw Is Nothing = False Then
                sw.Close()
                sw = Nothing
            End If
        End Try

    End Sub

    Private Sub ComboTabPage_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboTabPage.Enter
        DisplayComboMaster()
    End Sub

    'ポイント制約
    Private Sub PtLimitNoneRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PtLimitNoneRadioButton.CheckedChanged
        ' "---" is not numeric. The summary then shows no average and the point filter is skipped.
        Me.PointLimitLabel.Text = "---"
        SelectedComboSummaryCalc()

    End Sub

    Private Sub PtLimit200RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PtLimit200RadioButton.CheckedChanged
        ' This label text is the limit read by the summary and the point filter.
        Me.PointLimitLabel.Text = "200"
        SelectedComboSummaryCalc()
    End Sub


    Private Sub PtLimit150RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PtLimit150RadioButton.CheckedChanged
        Me.PointLimitLabel.Text = "150"
        SelectedComboSummaryCalc()
    End Sub

    Private Sub PtLimit100RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PtLimit100RadioButton.CheckedChanged
        Me.PointLimitLabel.Text = "100"
        SelectedComboSummaryCalc()
    End Sub

    'ボーナス
    Private Sub Bonus2CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus2CheckBox.CheckedChanged
        ' The child handlers are empty, so setting them here does not cascade back.
        Dim isChecked As Boolean = DirectCast(sender, CheckBox).Checked
        Me.Bonus4ptCheckBox.Checked = isChecked
        Me.Bonus8ptCheckBox.Checked = isChecked
        Me.Bonus16ptCheckBox.Checked = isChecked
        Me.Bonus20ptCheckBox.Checked = isChecked

    End Sub

    Private Sub Bonus4ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus4ptCheckBox.CheckedChanged
        '連動は2ptのみ
    End Sub

    Private Sub Bonus8ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus8ptCheckBox.CheckedChanged
        '連動は2ptのみ
    End Sub

    Private Sub Bonus16ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus16ptCheckBox.CheckedChanged
        '連動は2ptのみ
    End Sub

    Private Sub Bonus20ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus20ptCheckBox.CheckedChanged
        '連動は2ptのみ
    End Sub


    Private Sub Bonus3CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus3CheckBox.CheckedChanged
        Dim isChecked As Boolean = DirectCast(sender, CheckBox).Checked
        Me.Bonus18ptCheckBox.Checked = isChecked
        Me.Bonus24ptCheckBox.Checked = isChecked
        Me.Bonus30ptCheckBox.Checked = isChecked

    End Sub

    Private Sub Bonus18ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus18ptCheckBox.CheckedChanged
        '連動は3ptのみ
    End Sub

    Private Sub Bonus24ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus24ptCheckBox.CheckedChanged
        '連動は3ptのみ
    End Sub

    Private Sub Bonus30ptCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bonus30ptCheckBox.CheckedChanged
        '連動は3ptのみ
    End Sub

    '効果
    Private Sub UpCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpCheckBox.CheckedChanged
        ' Toggles the pair: when both are checked both are cleared, otherwise both are checked.
        Dim allUndo As Boolean = True
        allUndo = allUndo And Me.UpMeCheckBox.Checked
        allUndo = allUndo And Me.UpBothCheckBox.Checked
        If allUndo = True Then
            Me.UpMeCheckBox.Checked = False
            Me.UpBothCheckBox.Checked = False
        Else
            Me.UpMeCheckBox.Checked = True
            Me.UpBothCheckBox.Checked = True
        End If
    End Sub

    Private Sub UpMeCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpMeCheckBox.CheckedChanged
        '連動は親カテゴリーのみ
    End Sub

    Private Sub UpBothCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpBothCheckBox.CheckedChanged
        '連動は親カテゴリーのみ
    End Sub

    Private Sub DownCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownCheckBox.CheckedChanged
        Dim allUndo As Boolean = True
        allUndo = allUndo And Me.DownYouCheckBox.Checked
        allUndo = allUndo And Me.DownBothCheckBox.Checked
        If allUndo = True Then
            Me.DownYouCheckBox.Checked = False
            Me.DownBothCheckBox.Checked = False
        Else
            Me.DownYouCheckBox.Checked = True
            Me.DownBothCheckBox.Checked = True
        End If
    End Sub

    Private Sub DownYouCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownYouCheckBox.CheckedChanged
        '連動は親カテゴリーのみ
    End Sub

    Private Sub DownBothCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownBothCheckBox.CheckedChanged
        '連動は親カテゴリーのみ
    End Sub

    Private Sub BonusChangeCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonusChangeCheckBox.CheckedChanged
    End Sub

    Private Sub CardOpenCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardOpenCheckBox.CheckedChanged
    End Sub

    Private Sub OtherCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherCheckBox.CheckedChanged

        Dim allUndo As Boolean = True
        allUndo = allUndo And Me.BonusChangeCheckBox.Checked
        allUndo = allUndo And Me.CardOpenCheckBox.Checked
        allUndo = allUndo And Me.CardShuffleCheckBox.Checked
        allUndo = allUndo And Me.CardSelectCheckBox.Checked
        If allUndo = True Then
            Me.BonusChangeCheckBox.Checked = False
            Me.CardOpenCheckBox.Checked = False
            Me.CardShuffleCheckBox.Checked = False
            Me.CardSelectCheckBox.Checked = False
        Else
            Me.BonusChangeCheckBox.Checked = True
            Me.CardOpenCheckBox.Checked = True
            Me.CardShuffleCheckBox.Checked = True
            Me.CardSelectCheckBox.Checked = True
        End If
    End Sub

    Private Sub CardShuffleCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardShuffleCheckBox.CheckedChanged
    End Sub

    Private Sub CardSelectCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardSelectCheckBox.CheckedChanged
    End Sub

    Private Sub FilterCheckApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterCheckApply.Click
        DisplayComboMaster()
    End Sub

    '----
    Private Sub ComboDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ComboDataGridView.CellClick
        'コンボ一覧の選択列クリック検出

    End Sub

    Private Sub ComboDataGridView_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDataGridView.CurrentCellDirtyStateChanged
        ' Committing at once makes a checkbox click raise CellValueChanged immediately, instead of
        ' when the cell loses focus.
        If Me.ComboDataGridView.IsCurrentCellDirty = True Then
            Me.ComboDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub ComboDataGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ComboDataGridView.CellValueChanged

        If e.RowIndex < 0 Then Return

        If e.ColumnIndex = 1 Then
            '選択列
        End If

        ' Index 1 is the IsSelected column in the designer order, so moving columns changes which
        ' toggle triggers the recount. IsFavorite changes (index 0) reach the table through
        ' binding and are saved only at exit.
        If e.ColumnIndex = 1 Then
            SelectedComboSummaryCalc() '選択されたコンボの集計

        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------------
    '  処理名：選択コンボ集計
    '  機能：
    '　戻り：
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub SelectedComboSummaryCalc()

        Dim currPoint As Integer = 0
        Dim currCount As Integer = 0
        ' The list is reset before the early return, so UpdateCardMaster always finds a list,
        ' which is empty when no table exists yet.
        _selectedCombosCardNo = New ArrayList

        If _comboMasterDt Is Nothing Then Return

        ' Each card is counted once even when several selected combos share it. Example: combos
        ' using cards 1,2 and 2,3, worth 10, 20 and 30, give 60 pt and 3 cards, not 80 pt and 4.
        For Each dr As DataRow In _comboMasterDt.Rows
            If IsDBNull(dr("IsSelected")) Then Continue For
            If dr("IsSelected") = True Then
                'コンボが選択されている
                Dim co As New ComboInfo(CStr(dr("ComboInfo")))
                ' A CardNo of 0 or less is an empty slot and is neither counted nor listed.
                If co.CardInfo1.CardNo > 0 Then
                    If _selectedCombosCardNo.Contains(co.CardInfo1.CardNo) = False Then
                        _selectedCombosCardNo.Add(co.CardInfo1.CardNo)
                        currPoint += co.CardInfo1.CardPoint
                        currCount += 1
                    End If
                End If
                If co.CardInfo2.CardNo > 0 Then
                    If _selectedCombosCardNo.Contains(co.CardInfo2.CardNo) = False Then
                        _selectedCombosCardNo.Add(co.CardInfo2.CardNo)
                        currPoint += co.CardInfo2.CardPoint
                        currCount += 1
                    End If
                End If
                If co.CardInfo3.CardNo > 0 Then
                    If _selectedCombosCardNo.Contains(co.CardInfo3.CardNo) = False Then
                        _selectedCombosCardNo.Add(co.CardInfo3.CardNo)
                        currPoint += co.CardInfo3.CardPoint
                        currCount += 1
                    End If
                End If
            End If
        Next

        Me.PointLabel.Text = CStr(currPoint)
        Me.CountLabel.Text = CStr(currCount)

        '残りをアベレージ
        If IsNumeric(Me.PointLimitLabel.Text) = False Then
            Me.RestPtAvgLabel.Text = "----"
            Return
        End If
        Dim resultPt As Integer
        resultPt = CInt(Me.PointLimitLabel.Text) - currPoint
        Dim resultCount As Integer
        resultCount = CInt(Me.CountMaxLabel.Text) - currCount
        If resultCount = 0 Then
            Me.RestPtAvgLabel.Text = "----"
            Return
        End If
        Dim restPtAvg As Double
        ' Integer / Integer gives a Double in VB. Example: a limit of 100 with 60 pt on 3 of 30
        ' cards gives 40 / 27 ≈ 1.48, shown as "1.5".
        restPtAvg = resultPt / resultCount
        Me.RestPtAvgLabel.Text = String.Format("{0:#0.0}", Math.Round(restPtAvg, 1))

    End Sub

#End Region

#Region "カード一覧タブ"
    '--------------------------------------------------------------------------------------------------------------
    '  処理名：カード一覧　表示
    '
    '
    '  機能：カード一覧を表示する
    '
    '　戻り：
    '
    '　備考：
    '
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub CardListTabPage_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardListTabPage.Enter
        DisplayCardList()
    End Sub

    Private Sub CardFilterComboSelectedCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardFilterComboSelectedCheckBox.CheckedChanged
        DisplayCardList()
    End Sub

    Private Sub CardFilterHaveCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardFilterHaveCheckBox.CheckedChanged
        DisplayCardList()
    End Sub

    Private Sub CardFilterNotHaveCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardFilterNotHaveCheckBox.CheckedChanged
        DisplayCardList()
    End Sub

    Private Sub CardFilterCategoryComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardFilterCategoryComboBox.SelectedIndexChanged
        DisplayCardList()
    End Sub

    Private Sub DisplayCardList()

        ' Nothing to show when no master data was loaded.
        If _cardMasterDt Is Nothing Then Return

        OBNORO.Common.Layout.SuspendLayout(Me.CardDataGridView)

        Me.CardDataGridView.DataSource = Nothing

        Me.UpdateCardMaster()

        Dim filterText As String = String.Empty

        'コンボフィルター
        If Me.CardFilterComboSelectedCheckBox.Checked Then
            If filterText.Trim.Length = 0 Then
                filterText = "(IsComboSelected = '○')"
            Else
                filterText &= " AND (IsComboSelected = '○')"
            End If
        End If

        '所持・非所持
        If Me.CardFilterHaveCheckBox.Checked And Me.CardFilterNotHaveCheckBox.Checked Then
        Else
            ' Both boxes checked, or neither, adds no ownership condition, so every card shows.
            If Me.CardFilterHaveCheckBox.Checked Then
                If filterText.Trim.Length = 0 Then
                    filterText = "(IsCardHave_Filter = true)"
                Else
                    filterText &= " AND (IsCardHave_Filter = true)"
                End If
            End If
            If Me.CardFilterNotHaveCheckBox.Checked Then
                If filterText.Trim.Length = 0 Then
                    filterText = "(IsCardHave_Filter = false)"
                Else
                    filterText &= " AND (IsCardHave_Filter = false)"
                End If
            End If
        End If

        '分類
        If Me.CardFilterCategoryComboBox.Text.Length > 0 Then

            Dim categoryCaption As String = Me.CardFilterCategoryComboBox.Text

            If categoryCaption.Replace("　", " ").Substring(0, 1) = " " Then
                '小分類
                categoryCaption = categoryCaption.Replace("　", "").Trim
                If filterText.Trim.Length = 0 Then
                    filterText = "(CategoryCaption = '" & categoryCaption & "')"
                Else
                    filterText &= " AND (CategoryCaption = '" & categoryCaption & "')"
                End If
            Else
                '大分類
                categoryCaption = categoryCaption.Trim
                If filterText.Trim.Length = 0 Then
                    filterText = "(CategoryGroupCaption = '" & categoryCaption & "')"
                Else
                    filterText &= " AND (CategoryGroupCaption = '" & categoryCaption & "')"
                End If

            End If

        End If

        Dim dv As New DataView
        dv.Table = _cardMasterDt
        dv.RowFilter = filterText
        ' Within each group, higher-point cards come first, then higher card numbers.
        dv.Sort = "CategoryGroup ASC, CardPoint DESC, CardNo DESC"

        Me.CardDataGridView.AutoGenerateColumns = False
        Me.CardDataGridView.DataSource = dv
        For Each row As DataGridViewRow In Me.CardDataGridView.Rows
            Select Case CInt(DirectCast(row.DataBoundItem, DataRowView)("CategoryGroup"))
                Case 1 : row.DefaultCellStyle = _cellStyle_Ibutsu
                Case 2 : row.DefaultCellStyle = _cellStyle_Takara
                Case 3 : row.DefaultCellStyle = _cellStyle_Seibutsu
                Case 4 : row.DefaultCellStyle = _cellStyle_Chiri
            End Select
        Next


        Me.CardDataGridView.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        OBNORO.Common.Layout.ResumeLayout(Me.CardDataGridView)

        Me.CardDataGridView.Refresh()

    End Sub


    Private Sub CardDataGridView_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles CardDataGridView.RowPostPaint
    End Sub

    Private Sub CardDataGridView_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles CardDataGridView.CellMouseClick
        '　CardDataGridView_CurrentCellDirtyStateChanged を見よ
    End Sub

    Private Sub CardDataGridView_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardDataGridView.CurrentCellDirtyStateChanged
        ' Same immediate commit as the combo grid, so ownership ticks reach
        ' CardDataGridView_CellValueChanged on click.
        If Me.CardDataGridView.IsCurrentCellDirty = True Then
            Me.CardDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub CardDataGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CardDataGridView.CellValueChanged

        If e.RowIndex < 0 Then Return

        ' Index 1 is the IsCardHave column in the designer order.
        If e.ColumnIndex = 1 Then
            '所持チェック
            Dim dv As DataView = DirectCast(Me.CardDataGridView.DataSource, DataView)
            Dim dr As DataRowView = dv.Item(e.RowIndex)
            ' Removing first keeps at most one entry per card however often it is toggled. CardNo
            ' comes from an Int32 column, so the boxed value compares equal to the CInt values
            ' loaded from file. The list stays unsorted until it is saved.
            If _userCardNoList.Contains(dr("CardNo")) Then
                _userCardNoList.Remove(dr("CardNo"))
            End If
            If CBool(dr("IsCardHave")) Then
                _userCardNoList.Add(dr("CardNo"))
            End If
        End If


    End Sub
#End Region '----------------------------------------------------------------------------------

#Region "終了処理"

    '--------------------------------------------------------------------------------------------------------------
    '  処理名：ユーザーデータの保存
    '
    '
    '  機能：ユーザーカードNo情報保存
    '
    '　戻り：
    '
    '　備考：
    '
    ' 　更新
    '  　日付      時刻        名前            内容
    '--------------------------------------------------------------------------------------------------------------
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim sw As StreamWriter = Nothing
        Dim path As String = Nothing
        Dim currentData As String
        Dim fileBody, comboName, selectedFlg, favoriteFlg As String

        Try

            ' Disabled while saving. Finally enables the form again and closes any writer still
            ' open.
            Me.Enabled = False

            'コンボリスト
            If _comboMasterDt Is Nothing = False Then

                ' The combo file is written only when the master table exists, so without master
                ' data the previous user combo file is kept.
                path = Declares.Path_UserComboFile
                If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(path)) = False Then
                    System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
                End If
                sw = New StreamWriter(path, False, Declares.Encoding_SJIS)
                sw.NewLine = ControlChars.CrLf

                ' The @Limit line goes first. LoadUserComboData recognises it as a setting by its
                ' "@" prefix.
                Select Case True
                    Case Me.PtLimitNoneRadioButton.Checked
                        sw.WriteLine("@Limit" & ControlChars.Tab & "None")
                    Case Me.PtLimit200RadioButton.Checked
                        sw.WriteLine("@Limit" & ControlChars.Tab & "200")
                    Case Me.PtLimit150RadioButton.Checked
                        sw.WriteLine("@Limit" & ControlChars.Tab & "150")
                    Case Me.PtLimit100RadioButton.Checked
                        sw.WriteLine("@Limit" & ControlChars.Tab & "100")
                End Select


                For Each dr As DataRow In _comboMasterDt.Rows

                    comboName = CStr(dr("ComboName"))
                    selectedFlg = IIf(CBool(dr("IsSelected")), "1", "0")
                    favoriteFlg = IIf(CBool(dr("IsFavorite")), "1", "0")
                    ' Rows with neither flag are omitted. On load, combos not in the file count as
                    ' unselected and not favorite.
                    If selectedFlg = "0" And favoriteFlg = "0" Then Continue For
                    fileBody = ""
                    fileBody &= comboName
                    fileBody &= ControlChars.Tab & selectedFlg
                    fileBody &= ControlChars.Tab & favoriteFlg

                    sw.WriteLine(fileBody)

                Next

                sw.Close()
                sw.Dispose()
                sw = Nothing


            End If

            '所持カード
            If _userCardNoList Is Nothing Then _userCardNoList = New ArrayList
            ' Entries are Int32, so the file is written in ascending numeric order.
            _userCardNoList.Sort()

            path = Declares.Path_UserCardFile
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(path)) = False Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            End If
            sw = New StreamWriter(path, False, Declares.Encoding_SJIS)
            sw.NewLine = ControlChars.CrLf

            For Each cardNo In _userCardNoList
                currentData = CStr(cardNo)
                sw.WriteLine(currentData)
            Next

            sw.Close()
            sw.Dispose()
            sw = Nothing


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            If sw Is Nothing = False Then
                sw.Close()
                sw.Dispose()
                sw = Nothing
            End If
            Me.Enabled = True
        End Try

    End Sub

#End Region

#Region "内部処理"

    Private Sub UpdateComboMaster()

        ' A combo counts as owned only when every slot with a card name is in _userCardNoList.
        ' Slots with an empty name are ignored, so a combo with no named cards counts as owned.
        If _comboMasterDt Is Nothing = False Then
            For Each dr As DataRow In _comboMasterDt.Rows
                Dim co As New ComboInfo(CStr(dr("ComboInfo")))
                Dim isHave As Boolean
                isHave = True

                If co.CardInfo1.CardName.Length > 0 Then
                    If _userCardNoList.Contains(co.CardInfo1.CardNo) = False Then
                        isHave = False
                    End If
                End If

                If co.CardInfo2.CardName.Length > 0 Then
                    If _userCardNoList.Contains(co.CardInfo2.CardNo) = False Then
                        isHave = False
                    End If
                End If
                If co.CardInfo3.CardName.Length > 0 Then
                    If _userCardNoList.Contains(co.CardInfo3.CardNo) = False Then
                        isHave = False
                    End If
                End If

                dr("IsCardHave") = IIf(isHave, "○", "")
                dr.EndEdit()

            Next
        End If

    End Sub

    Private Sub UpdateCardMaster()

        ' Reads the card list built by the last SelectedComboSummaryCalc to mark cards used by
        ' selected combos.
        For Each dr As DataRow In _cardMasterDt.Rows

            '選択中コンボ
            If _selectedCombosCardNo.Contains(dr("CardNo")) Then
                dr("IsComboSelected") = "○"
            Else
                dr("IsComboSelected") = ""
            End If

            '所持
            If _userCardNoList.Contains(dr("CardNo")) Then
                dr("IsCardHave") = True
            Else
                dr("IsCardHave") = False
            End If

            ' The view filters on this copy, so ticking IsCardHave in the grid keeps the row in
            ' the filtered view until the next DisplayCardList.
            dr("IsCardHave_Filter") = dr("IsCardHave")
            dr.EndEdit()

        Next

    End Sub

#End Region

End Class
