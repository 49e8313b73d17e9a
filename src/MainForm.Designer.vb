<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.ComboTabPage = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RestPtAvgLabel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CountMaxLabel = New System.Windows.Forms.Label()
        Me.PointLimitLabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.PointLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PtLimitNoneRadioButton = New System.Windows.Forms.RadioButton()
        Me.PtLimit100RadioButton = New System.Windows.Forms.RadioButton()
        Me.PtLimit200RadioButton = New System.Windows.Forms.RadioButton()
        Me.PtLimit150RadioButton = New System.Windows.Forms.RadioButton()
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.ComboFilterFavoriteCheckbox = New System.Windows.Forms.CheckBox()
        Me.FilterCheckApply = New System.Windows.Forms.Button()
        Me.ComboFilterSelectedComboCheckBox = New System.Windows.Forms.CheckBox()
        Me.ComboFilterPointLimitOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardSelectCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardShuffleCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardOpenCheckBox = New System.Windows.Forms.CheckBox()
        Me.BonusChangeCheckBox = New System.Windows.Forms.CheckBox()
        Me.DownBothCheckBox = New System.Windows.Forms.CheckBox()
        Me.DownYouCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpMeCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpBothCheckBox = New System.Windows.Forms.CheckBox()
        Me.OtherCheckBox = New System.Windows.Forms.CheckBox()
        Me.DownCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus30ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus24ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus18ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus20ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus16ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus8ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus4ptCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpCheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Bonus2CheckBox = New System.Windows.Forms.CheckBox()
        Me.ComboFilterHaveOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.ComboDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardListTabPage = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CardFilterCategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CardFilterHaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardFilterNotHaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardFilterComboSelectedCheckBox = New System.Windows.Forms.CheckBox()
        Me.CardDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManagerTabPage = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UserDataFolderTextbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MasterDataFolderTextbox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboDataReadButton = New System.Windows.Forms.Button()
        Me.ComboDataSourceTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainTabControl.SuspendLayout()
        Me.ComboTabPage.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.FilterGroupBox.SuspendLayout()
        CType(Me.ComboDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CardListTabPage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CardDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ManagerTabPage.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.ComboTabPage)
        Me.MainTabControl.Controls.Add(Me.CardListTabPage)
        Me.MainTabControl.Controls.Add(Me.ManagerTabPage)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(996, 484)
        Me.MainTabControl.TabIndex = 0
        '
        'ComboTabPage
        '
        Me.ComboTabPage.Controls.Add(Me.SplitContainer1)
        Me.ComboTabPage.Location = New System.Drawing.Point(4, 21)
        Me.ComboTabPage.Name = "ComboTabPage"
        Me.ComboTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ComboTabPage.Size = New System.Drawing.Size(988, 459)
        Me.ComboTabPage.TabIndex = 0
        Me.ComboTabPage.Text = "コンボ一覧"
        Me.ComboTabPage.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.FilterGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ComboDataGridView)
        Me.SplitContainer1.Size = New System.Drawing.Size(982, 453)
        Me.SplitContainer1.SplitterDistance = 160
        Me.SplitContainer1.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.RestPtAvgLabel)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.CountMaxLabel)
        Me.GroupBox4.Controls.Add(Me.PointLimitLabel)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.CountLabel)
        Me.GroupBox4.Controls.Add(Me.PointLabel)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 117)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(154, 331)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "選択カード情報"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(104, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 12)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "pt"
        '
        'RestPtAvgLabel
        '
        Me.RestPtAvgLabel.Location = New System.Drawing.Point(71, 55)
        Me.RestPtAvgLabel.Name = "RestPtAvgLabel"
        Me.RestPtAvgLabel.Size = New System.Drawing.Size(36, 12)
        Me.RestPtAvgLabel.TabIndex = 9
        Me.RestPtAvgLabel.Text = "----"
        Me.RestPtAvgLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "残り平均"
        '
        'CountMaxLabel
        '
        Me.CountMaxLabel.Location = New System.Drawing.Point(90, 36)
        Me.CountMaxLabel.Name = "CountMaxLabel"
        Me.CountMaxLabel.Size = New System.Drawing.Size(28, 12)
        Me.CountMaxLabel.TabIndex = 7
        Me.CountMaxLabel.Text = "30"
        Me.CountMaxLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PointLimitLabel
        '
        Me.PointLimitLabel.Location = New System.Drawing.Point(90, 18)
        Me.PointLimitLabel.Name = "PointLimitLabel"
        Me.PointLimitLabel.Size = New System.Drawing.Size(28, 12)
        Me.PointLimitLabel.TabIndex = 6
        Me.PointLimitLabel.Text = "XXX"
        Me.PointLimitLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(81, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "/"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(104, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(81, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "/"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(104, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 4
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(54, 36)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(28, 12)
        Me.CountLabel.TabIndex = 3
        Me.CountLabel.Text = "0"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PointLabel
        '
        Me.PointLabel.Location = New System.Drawing.Point(54, 18)
        Me.PointLabel.Name = "PointLabel"
        Me.PointLabel.Size = New System.Drawing.Size(28, 12)
        Me.PointLabel.TabIndex = 2
        Me.PointLabel.Text = "0"
        Me.PointLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "枚数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ポイント"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.PtLimitNoneRadioButton)
        Me.GroupBox3.Controls.Add(Me.PtLimit100RadioButton)
        Me.GroupBox3.Controls.Add(Me.PtLimit200RadioButton)
        Me.GroupBox3.Controls.Add(Me.PtLimit150RadioButton)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(154, 108)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ポイント制限"
        '
        'PtLimitNoneRadioButton
        '
        Me.PtLimitNoneRadioButton.AutoSize = True
        Me.PtLimitNoneRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.PtLimitNoneRadioButton.Name = "PtLimitNoneRadioButton"
        Me.PtLimitNoneRadioButton.Size = New System.Drawing.Size(59, 16)
        Me.PtLimitNoneRadioButton.TabIndex = 1
        Me.PtLimitNoneRadioButton.Text = "無制限"
        Me.PtLimitNoneRadioButton.UseVisualStyleBackColor = True
        '
        'PtLimit100RadioButton
        '
        Me.PtLimit100RadioButton.AutoSize = True
        Me.PtLimit100RadioButton.Checked = True
        Me.PtLimit100RadioButton.Location = New System.Drawing.Point(6, 83)
        Me.PtLimit100RadioButton.Name = "PtLimit100RadioButton"
        Me.PtLimit100RadioButton.Size = New System.Drawing.Size(51, 16)
        Me.PtLimit100RadioButton.TabIndex = 4
        Me.PtLimit100RadioButton.TabStop = True
        Me.PtLimit100RadioButton.Text = "100pt"
        Me.PtLimit100RadioButton.UseVisualStyleBackColor = True
        '
        'PtLimit200RadioButton
        '
        Me.PtLimit200RadioButton.AutoSize = True
        Me.PtLimit200RadioButton.Location = New System.Drawing.Point(6, 39)
        Me.PtLimit200RadioButton.Name = "PtLimit200RadioButton"
        Me.PtLimit200RadioButton.Size = New System.Drawing.Size(51, 16)
        Me.PtLimit200RadioButton.TabIndex = 2
        Me.PtLimit200RadioButton.Text = "200pt"
        Me.PtLimit200RadioButton.UseVisualStyleBackColor = True
        '
        'PtLimit150RadioButton
        '
        Me.PtLimit150RadioButton.AutoSize = True
        Me.PtLimit150RadioButton.Location = New System.Drawing.Point(6, 61)
        Me.PtLimit150RadioButton.Name = "PtLimit150RadioButton"
        Me.PtLimit150RadioButton.Size = New System.Drawing.Size(51, 16)
        Me.PtLimit150RadioButton.TabIndex = 3
        Me.PtLimit150RadioButton.Text = "150pt"
        Me.PtLimit150RadioButton.UseVisualStyleBackColor = True
        '
        'FilterGroupBox
        '
        Me.FilterGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroupBox.Controls.Add(Me.ComboFilterFavoriteCheckbox)
        Me.FilterGroupBox.Controls.Add(Me.FilterCheckApply)
        Me.FilterGroupBox.Controls.Add(Me.ComboFilterSelectedComboCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.ComboFilterPointLimitOnlyCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.CardSelectCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.CardShuffleCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.CardOpenCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.BonusChangeCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.DownBothCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.DownYouCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.UpMeCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.UpBothCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.OtherCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.DownCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus30ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus24ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus18ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus20ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus16ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus8ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus4ptCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.UpCheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus3CheckBox)
        Me.FilterGroupBox.Controls.Add(Me.Bonus2CheckBox)
        Me.FilterGroupBox.Controls.Add(Me.ComboFilterHaveOnlyCheckBox)
        Me.FilterGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.FilterGroupBox.Name = "FilterGroupBox"
        Me.FilterGroupBox.Size = New System.Drawing.Size(810, 162)
        Me.FilterGroupBox.TabIndex = 1
        Me.FilterGroupBox.TabStop = False
        Me.FilterGroupBox.Text = "絞込み"
        '
        'ComboFilterFavoriteCheckbox
        '
        Me.ComboFilterFavoriteCheckbox.AutoSize = True
        Me.ComboFilterFavoriteCheckbox.Checked = True
        Me.ComboFilterFavoriteCheckbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComboFilterFavoriteCheckbox.Location = New System.Drawing.Point(390, 18)
        Me.ComboFilterFavoriteCheckbox.Name = "ComboFilterFavoriteCheckbox"
        Me.ComboFilterFavoriteCheckbox.Size = New System.Drawing.Size(154, 16)
        Me.ComboFilterFavoriteCheckbox.TabIndex = 66
        Me.ComboFilterFavoriteCheckbox.Tag = ""
        Me.ComboFilterFavoriteCheckbox.Text = "お気に入りは強制的に表示"
        Me.ComboFilterFavoriteCheckbox.UseVisualStyleBackColor = True
        '
        'FilterCheckApply
        '
        Me.FilterCheckApply.Location = New System.Drawing.Point(469, 123)
        Me.FilterCheckApply.Name = "FilterCheckApply"
        Me.FilterCheckApply.Size = New System.Drawing.Size(75, 23)
        Me.FilterCheckApply.TabIndex = 65
        Me.FilterCheckApply.Text = "検索"
        Me.FilterCheckApply.UseVisualStyleBackColor = True
        '
        'ComboFilterSelectedComboCheckBox
        '
        Me.ComboFilterSelectedComboCheckBox.AutoSize = True
        Me.ComboFilterSelectedComboCheckBox.Checked = True
        Me.ComboFilterSelectedComboCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComboFilterSelectedComboCheckBox.Location = New System.Drawing.Point(207, 18)
        Me.ComboFilterSelectedComboCheckBox.Name = "ComboFilterSelectedComboCheckBox"
        Me.ComboFilterSelectedComboCheckBox.Size = New System.Drawing.Size(177, 16)
        Me.ComboFilterSelectedComboCheckBox.TabIndex = 12
        Me.ComboFilterSelectedComboCheckBox.Tag = ""
        Me.ComboFilterSelectedComboCheckBox.Text = "選択済みコンボは強制的に表示"
        Me.ComboFilterSelectedComboCheckBox.UseVisualStyleBackColor = True
        '
        'ComboFilterPointLimitOnlyCheckBox
        '
        Me.ComboFilterPointLimitOnlyCheckBox.AutoSize = True
        Me.ComboFilterPointLimitOnlyCheckBox.Checked = True
        Me.ComboFilterPointLimitOnlyCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComboFilterPointLimitOnlyCheckBox.Location = New System.Drawing.Point(115, 19)
        Me.ComboFilterPointLimitOnlyCheckBox.Name = "ComboFilterPointLimitOnlyCheckBox"
        Me.ComboFilterPointLimitOnlyCheckBox.Size = New System.Drawing.Size(91, 16)
        Me.ComboFilterPointLimitOnlyCheckBox.TabIndex = 11
        Me.ComboFilterPointLimitOnlyCheckBox.Tag = ""
        Me.ComboFilterPointLimitOnlyCheckBox.Text = "pt制限内のみ"
        Me.ComboFilterPointLimitOnlyCheckBox.UseVisualStyleBackColor = True
        '
        'CardSelectCheckBox
        '
        Me.CardSelectCheckBox.AutoSize = True
        Me.CardSelectCheckBox.Location = New System.Drawing.Point(379, 127)
        Me.CardSelectCheckBox.Name = "CardSelectCheckBox"
        Me.CardSelectCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.CardSelectCheckBox.TabIndex = 64
        Me.CardSelectCheckBox.Tag = "手札選択"
        Me.CardSelectCheckBox.Text = "手札選択"
        Me.CardSelectCheckBox.UseVisualStyleBackColor = True
        '
        'CardShuffleCheckBox
        '
        Me.CardShuffleCheckBox.AutoSize = True
        Me.CardShuffleCheckBox.Location = New System.Drawing.Point(291, 127)
        Me.CardShuffleCheckBox.Name = "CardShuffleCheckBox"
        Me.CardShuffleCheckBox.Size = New System.Drawing.Size(82, 16)
        Me.CardShuffleCheckBox.TabIndex = 63
        Me.CardShuffleCheckBox.Tag = "手札シャッフル"
        Me.CardShuffleCheckBox.Text = "手札ｼｬｯﾌﾙ"
        Me.CardShuffleCheckBox.UseVisualStyleBackColor = True
        '
        'CardOpenCheckBox
        '
        Me.CardOpenCheckBox.AutoSize = True
        Me.CardOpenCheckBox.Location = New System.Drawing.Point(204, 127)
        Me.CardOpenCheckBox.Name = "CardOpenCheckBox"
        Me.CardOpenCheckBox.Size = New System.Drawing.Size(81, 16)
        Me.CardOpenCheckBox.TabIndex = 62
        Me.CardOpenCheckBox.Tag = "手札オープン"
        Me.CardOpenCheckBox.Text = "手札ｵｰﾌﾟﾝ"
        Me.CardOpenCheckBox.UseVisualStyleBackColor = True
        '
        'BonusChangeCheckBox
        '
        Me.BonusChangeCheckBox.AutoSize = True
        Me.BonusChangeCheckBox.Location = New System.Drawing.Point(115, 127)
        Me.BonusChangeCheckBox.Name = "BonusChangeCheckBox"
        Me.BonusChangeCheckBox.Size = New System.Drawing.Size(83, 16)
        Me.BonusChangeCheckBox.TabIndex = 61
        Me.BonusChangeCheckBox.Tag = "ボーナス変更"
        Me.BonusChangeCheckBox.Text = "ﾎﾞｰﾅｽ変更"
        Me.BonusChangeCheckBox.UseVisualStyleBackColor = True
        '
        'DownBothCheckBox
        '
        Me.DownBothCheckBox.AutoSize = True
        Me.DownBothCheckBox.Location = New System.Drawing.Point(169, 105)
        Me.DownBothCheckBox.Name = "DownBothCheckBox"
        Me.DownBothCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.DownBothCheckBox.TabIndex = 52
        Me.DownBothCheckBox.Tag = "両者弱体"
        Me.DownBothCheckBox.Text = "両者"
        Me.DownBothCheckBox.UseVisualStyleBackColor = True
        '
        'DownYouCheckBox
        '
        Me.DownYouCheckBox.AutoSize = True
        Me.DownYouCheckBox.Location = New System.Drawing.Point(115, 105)
        Me.DownYouCheckBox.Name = "DownYouCheckBox"
        Me.DownYouCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.DownYouCheckBox.TabIndex = 51
        Me.DownYouCheckBox.Tag = "相手弱体"
        Me.DownYouCheckBox.Text = "相手"
        Me.DownYouCheckBox.UseVisualStyleBackColor = True
        '
        'UpMeCheckBox
        '
        Me.UpMeCheckBox.AutoSize = True
        Me.UpMeCheckBox.Location = New System.Drawing.Point(115, 83)
        Me.UpMeCheckBox.Name = "UpMeCheckBox"
        Me.UpMeCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.UpMeCheckBox.TabIndex = 41
        Me.UpMeCheckBox.Tag = "自分強化"
        Me.UpMeCheckBox.Text = "自分"
        Me.UpMeCheckBox.UseVisualStyleBackColor = True
        '
        'UpBothCheckBox
        '
        Me.UpBothCheckBox.AutoSize = True
        Me.UpBothCheckBox.Location = New System.Drawing.Point(169, 83)
        Me.UpBothCheckBox.Name = "UpBothCheckBox"
        Me.UpBothCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.UpBothCheckBox.TabIndex = 42
        Me.UpBothCheckBox.Tag = "両者強化"
        Me.UpBothCheckBox.Text = "両者"
        Me.UpBothCheckBox.UseVisualStyleBackColor = True
        '
        'OtherCheckBox
        '
        Me.OtherCheckBox.AutoSize = True
        Me.OtherCheckBox.Enabled = False
        Me.OtherCheckBox.Location = New System.Drawing.Point(6, 127)
        Me.OtherCheckBox.Name = "OtherCheckBox"
        Me.OtherCheckBox.Size = New System.Drawing.Size(55, 16)
        Me.OtherCheckBox.TabIndex = 60
        Me.OtherCheckBox.Tag = ""
        Me.OtherCheckBox.Text = "その他"
        Me.OtherCheckBox.UseVisualStyleBackColor = True
        '
        'DownCheckBox
        '
        Me.DownCheckBox.AutoSize = True
        Me.DownCheckBox.Enabled = False
        Me.DownCheckBox.Location = New System.Drawing.Point(6, 105)
        Me.DownCheckBox.Name = "DownCheckBox"
        Me.DownCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.DownCheckBox.TabIndex = 50
        Me.DownCheckBox.Tag = ""
        Me.DownCheckBox.Text = "弱体化"
        Me.DownCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus30ptCheckBox
        '
        Me.Bonus30ptCheckBox.AutoSize = True
        Me.Bonus30ptCheckBox.Location = New System.Drawing.Point(207, 61)
        Me.Bonus30ptCheckBox.Name = "Bonus30ptCheckBox"
        Me.Bonus30ptCheckBox.Size = New System.Drawing.Size(46, 16)
        Me.Bonus30ptCheckBox.TabIndex = 33
        Me.Bonus30ptCheckBox.Tag = "+30pt"
        Me.Bonus30ptCheckBox.Text = "30pt"
        Me.Bonus30ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus24ptCheckBox
        '
        Me.Bonus24ptCheckBox.AutoSize = True
        Me.Bonus24ptCheckBox.Location = New System.Drawing.Point(161, 61)
        Me.Bonus24ptCheckBox.Name = "Bonus24ptCheckBox"
        Me.Bonus24ptCheckBox.Size = New System.Drawing.Size(46, 16)
        Me.Bonus24ptCheckBox.TabIndex = 32
        Me.Bonus24ptCheckBox.Tag = "+24pt"
        Me.Bonus24ptCheckBox.Text = "24pt"
        Me.Bonus24ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus18ptCheckBox
        '
        Me.Bonus18ptCheckBox.AutoSize = True
        Me.Bonus18ptCheckBox.Location = New System.Drawing.Point(115, 61)
        Me.Bonus18ptCheckBox.Name = "Bonus18ptCheckBox"
        Me.Bonus18ptCheckBox.Size = New System.Drawing.Size(46, 16)
        Me.Bonus18ptCheckBox.TabIndex = 31
        Me.Bonus18ptCheckBox.Tag = "+18pt"
        Me.Bonus18ptCheckBox.Text = "18pt"
        Me.Bonus18ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus20ptCheckBox
        '
        Me.Bonus20ptCheckBox.AutoSize = True
        Me.Bonus20ptCheckBox.Location = New System.Drawing.Point(259, 39)
        Me.Bonus20ptCheckBox.Name = "Bonus20ptCheckBox"
        Me.Bonus20ptCheckBox.Size = New System.Drawing.Size(46, 16)
        Me.Bonus20ptCheckBox.TabIndex = 24
        Me.Bonus20ptCheckBox.Tag = "+20pt"
        Me.Bonus20ptCheckBox.Text = "20pt"
        Me.Bonus20ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus16ptCheckBox
        '
        Me.Bonus16ptCheckBox.AutoSize = True
        Me.Bonus16ptCheckBox.Location = New System.Drawing.Point(207, 39)
        Me.Bonus16ptCheckBox.Name = "Bonus16ptCheckBox"
        Me.Bonus16ptCheckBox.Size = New System.Drawing.Size(46, 16)
        Me.Bonus16ptCheckBox.TabIndex = 23
        Me.Bonus16ptCheckBox.Tag = "+16pt"
        Me.Bonus16ptCheckBox.Text = "16pt"
        Me.Bonus16ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus8ptCheckBox
        '
        Me.Bonus8ptCheckBox.AutoSize = True
        Me.Bonus8ptCheckBox.Location = New System.Drawing.Point(161, 39)
        Me.Bonus8ptCheckBox.Name = "Bonus8ptCheckBox"
        Me.Bonus8ptCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.Bonus8ptCheckBox.TabIndex = 22
        Me.Bonus8ptCheckBox.Tag = "+8pt"
        Me.Bonus8ptCheckBox.Text = "8pt"
        Me.Bonus8ptCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus4ptCheckBox
        '
        Me.Bonus4ptCheckBox.AutoSize = True
        Me.Bonus4ptCheckBox.Location = New System.Drawing.Point(115, 39)
        Me.Bonus4ptCheckBox.Name = "Bonus4ptCheckBox"
        Me.Bonus4ptCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.Bonus4ptCheckBox.TabIndex = 21
        Me.Bonus4ptCheckBox.Tag = "+4pt"
        Me.Bonus4ptCheckBox.Text = "4pt"
        Me.Bonus4ptCheckBox.UseVisualStyleBackColor = True
        '
        'UpCheckBox
        '
        Me.UpCheckBox.AutoSize = True
        Me.UpCheckBox.Enabled = False
        Me.UpCheckBox.Location = New System.Drawing.Point(6, 83)
        Me.UpCheckBox.Name = "UpCheckBox"
        Me.UpCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.UpCheckBox.TabIndex = 40
        Me.UpCheckBox.Tag = ""
        Me.UpCheckBox.Text = "強化"
        Me.UpCheckBox.UseVisualStyleBackColor = True
        '
        'Bonus3CheckBox
        '
        Me.Bonus3CheckBox.AutoSize = True
        Me.Bonus3CheckBox.Enabled = False
        Me.Bonus3CheckBox.Location = New System.Drawing.Point(6, 61)
        Me.Bonus3CheckBox.Name = "Bonus3CheckBox"
        Me.Bonus3CheckBox.Size = New System.Drawing.Size(103, 16)
        Me.Bonus3CheckBox.TabIndex = 30
        Me.Bonus3CheckBox.Tag = ""
        Me.Bonus3CheckBox.Text = "ptボーナス（3枚）"
        Me.Bonus3CheckBox.UseVisualStyleBackColor = True
        '
        'Bonus2CheckBox
        '
        Me.Bonus2CheckBox.AutoSize = True
        Me.Bonus2CheckBox.Enabled = False
        Me.Bonus2CheckBox.Location = New System.Drawing.Point(6, 39)
        Me.Bonus2CheckBox.Name = "Bonus2CheckBox"
        Me.Bonus2CheckBox.Size = New System.Drawing.Size(103, 16)
        Me.Bonus2CheckBox.TabIndex = 20
        Me.Bonus2CheckBox.Tag = ""
        Me.Bonus2CheckBox.Text = "ptボーナス（2枚）"
        Me.Bonus2CheckBox.UseVisualStyleBackColor = True
        '
        'ComboFilterHaveOnlyCheckBox
        '
        Me.ComboFilterHaveOnlyCheckBox.AutoSize = True
        Me.ComboFilterHaveOnlyCheckBox.Checked = True
        Me.ComboFilterHaveOnlyCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComboFilterHaveOnlyCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.ComboFilterHaveOnlyCheckBox.Name = "ComboFilterHaveOnlyCheckBox"
        Me.ComboFilterHaveOnlyCheckBox.Size = New System.Drawing.Size(97, 16)
        Me.ComboFilterHaveOnlyCheckBox.TabIndex = 10
        Me.ComboFilterHaveOnlyCheckBox.Tag = ""
        Me.ComboFilterHaveOnlyCheckBox.Text = "所持カードのみ"
        Me.ComboFilterHaveOnlyCheckBox.UseVisualStyleBackColor = True
        '
        'ComboDataGridView
        '
        Me.ComboDataGridView.AllowUserToAddRows = False
        Me.ComboDataGridView.AllowUserToDeleteRows = False
        Me.ComboDataGridView.AllowUserToResizeRows = False
        Me.ComboDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboDataGridView.ColumnHeadersHeight = 24
        Me.ComboDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ComboDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column15, Me.Column6, Me.Column16, Me.Column20, Me.Column11, Me.Column2, Me.Column5, Me.Column21, Me.Column8, Me.Column3, Me.Column9, Me.Column4, Me.Column10, Me.Column7, Me.Column1})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ComboDataGridView.DefaultCellStyle = DataGridViewCellStyle23
        Me.ComboDataGridView.Location = New System.Drawing.Point(3, 171)
        Me.ComboDataGridView.Name = "ComboDataGridView"
        Me.ComboDataGridView.RowHeadersVisible = False
        Me.ComboDataGridView.RowTemplate.Height = 21
        Me.ComboDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ComboDataGridView.Size = New System.Drawing.Size(810, 282)
        Me.ComboDataGridView.TabIndex = 0
        '
        'Column15
        '
        Me.Column15.DataPropertyName = "IsFavorite"
        Me.Column15.Frozen = True
        Me.Column15.HeaderText = "お気に"
        Me.Column15.Name = "Column15"
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column15.Width = 40
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "IsSelected"
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "選択"
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Width = 40
        '
        'Column16
        '
        Me.Column16.DataPropertyName = "IsCardHave"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column16.Frozen = True
        Me.Column16.HeaderText = "所持"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column16.Width = 40
        '
        'Column20
        '
        Me.Column20.DataPropertyName = "EffectCode"
        Me.Column20.Frozen = True
        Me.Column20.HeaderText = "効果"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "EffectDetail"
        Me.Column11.Frozen = True
        Me.Column11.HeaderText = "対象"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ComboName"
        Me.Column2.HeaderText = "コンボ名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "TotalPoint"
        Me.Column5.HeaderText = "pt"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 20
        '
        'Column21
        '
        Me.Column21.DataPropertyName = "CardCount"
        Me.Column21.HeaderText = "枚数"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "CategoryCaption1"
        Me.Column8.HeaderText = "分類"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 40
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "CardCaption1"
        Me.Column3.HeaderText = "カード1"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "CategoryCaption2"
        Me.Column9.HeaderText = "分類"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "CardCaption2"
        Me.Column4.HeaderText = "カード2"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "CategoryCaption3"
        Me.Column10.HeaderText = "分類"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 40
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "CardCaption3"
        Me.Column7.HeaderText = "カード3"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "EffectCaption"
        Me.Column1.HeaderText = "効果詳細"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'CardListTabPage
        '
        Me.CardListTabPage.Controls.Add(Me.GroupBox1)
        Me.CardListTabPage.Controls.Add(Me.CardDataGridView)
        Me.CardListTabPage.Location = New System.Drawing.Point(4, 21)
        Me.CardListTabPage.Name = "CardListTabPage"
        Me.CardListTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CardListTabPage.Size = New System.Drawing.Size(988, 459)
        Me.CardListTabPage.TabIndex = 1
        Me.CardListTabPage.Text = "カード一覧"
        Me.CardListTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CardFilterCategoryComboBox)
        Me.GroupBox1.Controls.Add(Me.CardFilterHaveCheckBox)
        Me.GroupBox1.Controls.Add(Me.CardFilterNotHaveCheckBox)
        Me.GroupBox1.Controls.Add(Me.CardFilterComboSelectedCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 218)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "絞込み"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "コンボ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "カード"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "分類"
        '
        'CardFilterCategoryComboBox
        '
        Me.CardFilterCategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CardFilterCategoryComboBox.FormattingEnabled = True
        Me.CardFilterCategoryComboBox.Items.AddRange(New Object() {"", "遺物", "　　史跡", "　　宗教建築", "　　歴史遺物", "　　宗教遺物", "宝物", "　　美術品", "　　財宝", "　　化石", "生物", "　　植物", "　　虫類", "　　鳥類", "　　小型生物", "　　中型生物", "　　大型生物", "　　海洋生物", "地理", "　　港・集落", "　　地理"})
        Me.CardFilterCategoryComboBox.Location = New System.Drawing.Point(47, 80)
        Me.CardFilterCategoryComboBox.Name = "CardFilterCategoryComboBox"
        Me.CardFilterCategoryComboBox.Size = New System.Drawing.Size(121, 20)
        Me.CardFilterCategoryComboBox.TabIndex = 4
        '
        'CardFilterHaveCheckBox
        '
        Me.CardFilterHaveCheckBox.AutoSize = True
        Me.CardFilterHaveCheckBox.Checked = True
        Me.CardFilterHaveCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CardFilterHaveCheckBox.Location = New System.Drawing.Point(47, 36)
        Me.CardFilterHaveCheckBox.Name = "CardFilterHaveCheckBox"
        Me.CardFilterHaveCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.CardFilterHaveCheckBox.TabIndex = 2
        Me.CardFilterHaveCheckBox.Text = "所持"
        Me.CardFilterHaveCheckBox.UseVisualStyleBackColor = True
        '
        'CardFilterNotHaveCheckBox
        '
        Me.CardFilterNotHaveCheckBox.AutoSize = True
        Me.CardFilterNotHaveCheckBox.Checked = True
        Me.CardFilterNotHaveCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CardFilterNotHaveCheckBox.Location = New System.Drawing.Point(47, 58)
        Me.CardFilterNotHaveCheckBox.Name = "CardFilterNotHaveCheckBox"
        Me.CardFilterNotHaveCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.CardFilterNotHaveCheckBox.TabIndex = 3
        Me.CardFilterNotHaveCheckBox.Text = "非所持"
        Me.CardFilterNotHaveCheckBox.UseVisualStyleBackColor = True
        '
        'CardFilterComboSelectedCheckBox
        '
        Me.CardFilterComboSelectedCheckBox.AutoSize = True
        Me.CardFilterComboSelectedCheckBox.Checked = True
        Me.CardFilterComboSelectedCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CardFilterComboSelectedCheckBox.Location = New System.Drawing.Point(47, 14)
        Me.CardFilterComboSelectedCheckBox.Name = "CardFilterComboSelectedCheckBox"
        Me.CardFilterComboSelectedCheckBox.Size = New System.Drawing.Size(81, 16)
        Me.CardFilterComboSelectedCheckBox.TabIndex = 1
        Me.CardFilterComboSelectedCheckBox.Text = "選択中のみ"
        Me.CardFilterComboSelectedCheckBox.UseVisualStyleBackColor = True
        '
        'CardDataGridView
        '
        Me.CardDataGridView.AllowUserToAddRows = False
        Me.CardDataGridView.AllowUserToDeleteRows = False
        Me.CardDataGridView.AllowUserToResizeRows = False
        Me.CardDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CardDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CardDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column17, Me.Column18, Me.Column19, Me.Column12, Me.Column13, Me.Column14})
        Me.CardDataGridView.Location = New System.Drawing.Point(193, 5)
        Me.CardDataGridView.Name = "CardDataGridView"
        Me.CardDataGridView.RowHeadersVisible = False
        Me.CardDataGridView.RowTemplate.Height = 21
        Me.CardDataGridView.Size = New System.Drawing.Size(789, 445)
        Me.CardDataGridView.TabIndex = 0
        '
        'Column17
        '
        Me.Column17.DataPropertyName = "IsComboSelected"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column17.HeaderText = "コンボ"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column17.Width = 40
        '
        'Column18
        '
        Me.Column18.DataPropertyName = "IsCardHave"
        Me.Column18.HeaderText = "所持"
        Me.Column18.Name = "Column18"
        Me.Column18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column18.Width = 40
        '
        'Column19
        '
        Me.Column19.DataPropertyName = "CategoryGroupCaption"
        Me.Column19.HeaderText = "大分類"
        Me.Column19.Name = "Column19"
        '
        'Column12
        '
        Me.Column12.DataPropertyName = "CategoryCaption"
        Me.Column12.HeaderText = "分類"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.DataPropertyName = "CardName"
        Me.Column13.HeaderText = "カード名"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.DataPropertyName = "CardPoint"
        Me.Column14.HeaderText = "ポイント"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'ManagerTabPage
        '
        Me.ManagerTabPage.Controls.Add(Me.Label3)
        Me.ManagerTabPage.Controls.Add(Me.UserDataFolderTextbox)
        Me.ManagerTabPage.Controls.Add(Me.Label2)
        Me.ManagerTabPage.Controls.Add(Me.MasterDataFolderTextbox)
        Me.ManagerTabPage.Controls.Add(Me.GroupBox2)
        Me.ManagerTabPage.Location = New System.Drawing.Point(4, 21)
        Me.ManagerTabPage.Name = "ManagerTabPage"
        Me.ManagerTabPage.Size = New System.Drawing.Size(988, 459)
        Me.ManagerTabPage.TabIndex = 2
        Me.ManagerTabPage.Text = "管理者用"
        Me.ManagerTabPage.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ユーザデータフォルダ"
        '
        'UserDataFolderTextbox
        '
        Me.UserDataFolderTextbox.Location = New System.Drawing.Point(115, 36)
        Me.UserDataFolderTextbox.Name = "UserDataFolderTextbox"
        Me.UserDataFolderTextbox.ReadOnly = True
        Me.UserDataFolderTextbox.Size = New System.Drawing.Size(450, 19)
        Me.UserDataFolderTextbox.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "マスタデータフォルダ"
        '
        'MasterDataFolderTextbox
        '
        Me.MasterDataFolderTextbox.Location = New System.Drawing.Point(115, 11)
        Me.MasterDataFolderTextbox.Name = "MasterDataFolderTextbox"
        Me.MasterDataFolderTextbox.ReadOnly = True
        Me.MasterDataFolderTextbox.Size = New System.Drawing.Size(450, 19)
        Me.MasterDataFolderTextbox.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboDataReadButton)
        Me.GroupBox2.Controls.Add(Me.ComboDataSourceTextBox)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 71)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(557, 79)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "コンボデータ読み込み"
        '
        'ComboDataReadButton
        '
        Me.ComboDataReadButton.Location = New System.Drawing.Point(476, 43)
        Me.ComboDataReadButton.Name = "ComboDataReadButton"
        Me.ComboDataReadButton.Size = New System.Drawing.Size(75, 23)
        Me.ComboDataReadButton.TabIndex = 2
        Me.ComboDataReadButton.Text = "実行"
        Me.ComboDataReadButton.UseVisualStyleBackColor = True
        '
        'ComboDataSourceTextBox
        '
        Me.ComboDataSourceTextBox.Location = New System.Drawing.Point(46, 18)
        Me.ComboDataSourceTextBox.Name = "ComboDataSourceTextBox"
        Me.ComboDataSourceTextBox.Size = New System.Drawing.Size(505, 19)
        Me.ComboDataSourceTextBox.TabIndex = 1
        Me.ComboDataSourceTextBox.Text = "D:\devuser\pg\vb.net\OBNORO\OBNORO\bin\Debug\dat\Combo_Source.txt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ソース"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 484)
        Me.Controls.Add(Me.MainTabControl)
        Me.Name = "MainForm"
        Me.Text = "論戦デッキ構築β1"
        Me.MainTabControl.ResumeLayout(False)
        Me.ComboTabPage.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.FilterGroupBox.ResumeLayout(False)
        Me.FilterGroupBox.PerformLayout()
        CType(Me.ComboDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CardListTabPage.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CardDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ManagerTabPage.ResumeLayout(False)
        Me.ManagerTabPage.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ComboTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CardListTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ComboDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ManagerTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Bonus30ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus24ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus18ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus20ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus16ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus8ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus4ptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UpCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus3CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Bonus2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ComboFilterHaveOnlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboDataReadButton As System.Windows.Forms.Button
    Friend WithEvents ComboDataSourceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UserDataFolderTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MasterDataFolderTextbox As System.Windows.Forms.TextBox
    Friend WithEvents CardSelectCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CardShuffleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CardOpenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BonusChangeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DownBothCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DownYouCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UpMeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UpBothCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OtherCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DownCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ComboFilterPointLimitOnlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PtLimit100RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PtLimit150RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PtLimit200RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PtLimitNoneRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboFilterSelectedComboCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents FilterCheckApply As System.Windows.Forms.Button
    Friend WithEvents CountMaxLabel As System.Windows.Forms.Label
    Friend WithEvents PointLimitLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents PointLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RestPtAvgLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CardDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CardFilterNotHaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CardFilterHaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CardFilterComboSelectedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CardFilterCategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ComboFilterFavoriteCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
