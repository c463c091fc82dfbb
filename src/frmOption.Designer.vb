<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Title7NameLabel = New System.Windows.Forms.Label
        Me.Title8NameLabel = New System.Windows.Forms.Label
        Me.DateTime1AutoLabel = New System.Windows.Forms.Label
        Me.DateTime2AutoLabel = New System.Windows.Forms.Label
        Me.DateTime3AutoLabel = New System.Windows.Forms.Label
        Me.SortKey1NameLabel = New System.Windows.Forms.Label
        Me.SortKey2NameLabel = New System.Windows.Forms.Label
        Me.SortKey3NameLabel = New System.Windows.Forms.Label
        Me.FontName1Label = New System.Windows.Forms.Label
        Me.FontSize1Label = New System.Windows.Forms.Label
        Me.FontStile1Label = New System.Windows.Forms.Label
        Me.Template1Label = New System.Windows.Forms.Label
        Me.lblDateTime1Name = New System.Windows.Forms.Label
        Me.DateTime2NameLabel = New System.Windows.Forms.Label
        Me.DateTime3NameLabel = New System.Windows.Forms.Label
        Me.DateTime1WitdhLabel = New System.Windows.Forms.Label
        Me.DateTime2WitdhLabel = New System.Windows.Forms.Label
        Me.Title1NameLabel = New System.Windows.Forms.Label
        Me.Title2NameLabel = New System.Windows.Forms.Label
        Me.Title3NameLabel = New System.Windows.Forms.Label
        Me.Title4NameLabel = New System.Windows.Forms.Label
        Me.Title5NameLabel = New System.Windows.Forms.Label
        Me.Title6NameLabel = New System.Windows.Forms.Label
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuCut = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.DateTimeViewPositionLabel = New System.Windows.Forms.Label
        Me.TblOptionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DateTimeViewPositionComboBox = New System.Windows.Forms.ComboBox
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.btnDateWidth = New System.Windows.Forms.Button
        Me.DateTime1NameTextBox = New System.Windows.Forms.TextBox
        Me.DateTime3AutoComboBox = New System.Windows.Forms.ComboBox
        Me.DateTime2AutoComboBox = New System.Windows.Forms.ComboBox
        Me.DateTime1AutoComboBox = New System.Windows.Forms.ComboBox
        Me.DateTime3WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DateTime2WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DateTime1WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DateTime3NameTextBox = New System.Windows.Forms.TextBox
        Me.DateTime2NameTextBox = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnTextWidth = New System.Windows.Forms.Button
        Me.Title8WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title7WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title8NameTextBox = New System.Windows.Forms.TextBox
        Me.Title7NameTextBox = New System.Windows.Forms.TextBox
        Me.Title6WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title5WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title4WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title3WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title2WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Title1WitdhNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Title6NameTextBox = New System.Windows.Forms.TextBox
        Me.Title5NameTextBox = New System.Windows.Forms.TextBox
        Me.Title4NameTextBox = New System.Windows.Forms.TextBox
        Me.Title3NameTextBox = New System.Windows.Forms.TextBox
        Me.Title2NameTextBox = New System.Windows.Forms.TextBox
        Me.Title1NameTextBox = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Note1NameLabel = New System.Windows.Forms.Label
        Me.Note1NameTextBox = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudTabWidth = New System.Windows.Forms.NumericUpDown
        Me.Template1TextBox = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cbxSortKey5 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbxSortKey5Name = New System.Windows.Forms.ComboBox
        Me.cbxSortKey4 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxSortKey4Name = New System.Windows.Forms.ComboBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.lblKoumoku = New System.Windows.Forms.Label
        Me.lblYuusen = New System.Windows.Forms.Label
        Me.cbxSortKey3 = New System.Windows.Forms.ComboBox
        Me.cbxSortKey2 = New System.Windows.Forms.ComboBox
        Me.cbxSortKey1 = New System.Windows.Forms.ComboBox
        Me.cbxSortKey3Name = New System.Windows.Forms.ComboBox
        Me.cbxSortKey2Name = New System.Windows.Forms.ComboBox
        Me.cbxSortKey1Name = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.btnFontDel = New System.Windows.Forms.Button
        Me.btnFontAdd = New System.Windows.Forms.Button
        Me.FontSize1NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.cbxFontStile1 = New System.Windows.Forms.ComboBox
        Me.cmbFontName1 = New System.Windows.Forms.ComboBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.cebShipAuto = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txbRegiKey = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbtOpenAuto = New System.Windows.Forms.RadioButton
        Me.rbtOpenSelect = New System.Windows.Forms.RadioButton
        Me.lblRegist = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Title7NameLabel
        '
        Me.Title7NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title7NameLabel.Location = New System.Drawing.Point(3, 161)
        Me.Title7NameLabel.Name = "Title7NameLabel"
        Me.Title7NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title7NameLabel.Text = "文字7"
        '
        'Title8NameLabel
        '
        Me.Title8NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title8NameLabel.Location = New System.Drawing.Point(3, 184)
        Me.Title8NameLabel.Name = "Title8NameLabel"
        Me.Title8NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title8NameLabel.Text = "文字8"
        '
        'DateTime1AutoLabel
        '
        Me.DateTime1AutoLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime1AutoLabel.Location = New System.Drawing.Point(6, 47)
        Me.DateTime1AutoLabel.Name = "DateTime1AutoLabel"
        Me.DateTime1AutoLabel.Size = New System.Drawing.Size(70, 22)
        Me.DateTime1AutoLabel.Text = "(自動入力)"
        '
        'DateTime2AutoLabel
        '
        Me.DateTime2AutoLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime2AutoLabel.Location = New System.Drawing.Point(6, 95)
        Me.DateTime2AutoLabel.Name = "DateTime2AutoLabel"
        Me.DateTime2AutoLabel.Size = New System.Drawing.Size(70, 22)
        Me.DateTime2AutoLabel.Text = "(自動入力)"
        '
        'DateTime3AutoLabel
        '
        Me.DateTime3AutoLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime3AutoLabel.Location = New System.Drawing.Point(6, 143)
        Me.DateTime3AutoLabel.Name = "DateTime3AutoLabel"
        Me.DateTime3AutoLabel.Size = New System.Drawing.Size(70, 22)
        Me.DateTime3AutoLabel.Text = "(自動入力)"
        '
        'SortKey1NameLabel
        '
        Me.SortKey1NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SortKey1NameLabel.Location = New System.Drawing.Point(14, 41)
        Me.SortKey1NameLabel.Name = "SortKey1NameLabel"
        Me.SortKey1NameLabel.Size = New System.Drawing.Size(43, 22)
        Me.SortKey1NameLabel.Text = "1番目"
        '
        'SortKey2NameLabel
        '
        Me.SortKey2NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SortKey2NameLabel.Location = New System.Drawing.Point(14, 74)
        Me.SortKey2NameLabel.Name = "SortKey2NameLabel"
        Me.SortKey2NameLabel.Size = New System.Drawing.Size(43, 22)
        Me.SortKey2NameLabel.Text = "2番目"
        '
        'SortKey3NameLabel
        '
        Me.SortKey3NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SortKey3NameLabel.Location = New System.Drawing.Point(14, 107)
        Me.SortKey3NameLabel.Name = "SortKey3NameLabel"
        Me.SortKey3NameLabel.Size = New System.Drawing.Size(43, 22)
        Me.SortKey3NameLabel.Text = "3番目"
        '
        'FontName1Label
        '
        Me.FontName1Label.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FontName1Label.Location = New System.Drawing.Point(6, 16)
        Me.FontName1Label.Name = "FontName1Label"
        Me.FontName1Label.Size = New System.Drawing.Size(84, 22)
        Me.FontName1Label.Text = "フォント名"
        Me.FontName1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FontSize1Label
        '
        Me.FontSize1Label.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FontSize1Label.Location = New System.Drawing.Point(6, 79)
        Me.FontSize1Label.Name = "FontSize1Label"
        Me.FontSize1Label.Size = New System.Drawing.Size(84, 22)
        Me.FontSize1Label.Text = "フォントサイズ"
        Me.FontSize1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FontStile1Label
        '
        Me.FontStile1Label.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FontStile1Label.Location = New System.Drawing.Point(6, 116)
        Me.FontStile1Label.Name = "FontStile1Label"
        Me.FontStile1Label.Size = New System.Drawing.Size(84, 22)
        Me.FontStile1Label.Text = "フォントスタイル"
        Me.FontStile1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Template1Label
        '
        Me.Template1Label.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Template1Label.Location = New System.Drawing.Point(5, 48)
        Me.Template1Label.Name = "Template1Label"
        Me.Template1Label.Size = New System.Drawing.Size(59, 21)
        Me.Template1Label.Text = "初期文字"
        Me.Template1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDateTime1Name
        '
        Me.lblDateTime1Name.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDateTime1Name.Location = New System.Drawing.Point(6, 24)
        Me.lblDateTime1Name.Name = "lblDateTime1Name"
        Me.lblDateTime1Name.Size = New System.Drawing.Size(47, 16)
        Me.lblDateTime1Name.Text = "日時1"
        '
        'DateTime2NameLabel
        '
        Me.DateTime2NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime2NameLabel.Location = New System.Drawing.Point(6, 71)
        Me.DateTime2NameLabel.Name = "DateTime2NameLabel"
        Me.DateTime2NameLabel.Size = New System.Drawing.Size(47, 15)
        Me.DateTime2NameLabel.Text = "日時2"
        '
        'DateTime3NameLabel
        '
        Me.DateTime3NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime3NameLabel.Location = New System.Drawing.Point(6, 120)
        Me.DateTime3NameLabel.Name = "DateTime3NameLabel"
        Me.DateTime3NameLabel.Size = New System.Drawing.Size(47, 21)
        Me.DateTime3NameLabel.Text = "日時3"
        '
        'DateTime1WitdhLabel
        '
        Me.DateTime1WitdhLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime1WitdhLabel.Location = New System.Drawing.Point(59, 3)
        Me.DateTime1WitdhLabel.Name = "DateTime1WitdhLabel"
        Me.DateTime1WitdhLabel.Size = New System.Drawing.Size(95, 18)
        Me.DateTime1WitdhLabel.Text = "項目名"
        Me.DateTime1WitdhLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateTime2WitdhLabel
        '
        Me.DateTime2WitdhLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTime2WitdhLabel.Location = New System.Drawing.Point(160, 3)
        Me.DateTime2WitdhLabel.Name = "DateTime2WitdhLabel"
        Me.DateTime2WitdhLabel.Size = New System.Drawing.Size(57, 18)
        Me.DateTime2WitdhLabel.Text = "列幅"
        Me.DateTime2WitdhLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Title1NameLabel
        '
        Me.Title1NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title1NameLabel.Location = New System.Drawing.Point(3, 23)
        Me.Title1NameLabel.Name = "Title1NameLabel"
        Me.Title1NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title1NameLabel.Text = "文字1"
        '
        'Title2NameLabel
        '
        Me.Title2NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title2NameLabel.Location = New System.Drawing.Point(3, 46)
        Me.Title2NameLabel.Name = "Title2NameLabel"
        Me.Title2NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title2NameLabel.Text = "文字2"
        '
        'Title3NameLabel
        '
        Me.Title3NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title3NameLabel.Location = New System.Drawing.Point(3, 69)
        Me.Title3NameLabel.Name = "Title3NameLabel"
        Me.Title3NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title3NameLabel.Text = "文字3"
        '
        'Title4NameLabel
        '
        Me.Title4NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title4NameLabel.Location = New System.Drawing.Point(3, 92)
        Me.Title4NameLabel.Name = "Title4NameLabel"
        Me.Title4NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title4NameLabel.Text = "文字4"
        '
        'Title5NameLabel
        '
        Me.Title5NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title5NameLabel.Location = New System.Drawing.Point(3, 115)
        Me.Title5NameLabel.Name = "Title5NameLabel"
        Me.Title5NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title5NameLabel.Text = "文字5"
        '
        'Title6NameLabel
        '
        Me.Title6NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Title6NameLabel.Location = New System.Drawing.Point(3, 138)
        Me.Title6NameLabel.Name = "Title6NameLabel"
        Me.Title6NameLabel.Size = New System.Drawing.Size(43, 15)
        Me.Title6NameLabel.Text = "文字6"
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuSave)
        Me.mainMenu1.MenuItems.Add(Me.mnuItem1)
        '
        'mnuSave
        '
        Me.mnuSave.Text = "保存"
        '
        'mnuItem1
        '
        Me.mnuItem1.MenuItems.Add(Me.mnuSelectAll)
        Me.mnuItem1.MenuItems.Add(Me.mnuCopy)
        Me.mnuItem1.MenuItems.Add(Me.mnuCut)
        Me.mnuItem1.MenuItems.Add(Me.mnuPaste)
        Me.mnuItem1.MenuItems.Add(Me.MenuItem1)
        Me.mnuItem1.MenuItems.Add(Me.mnuClose)
        Me.mnuItem1.Text = "メニュー"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Text = "すべて選択"
        '
        'mnuCopy
        '
        Me.mnuCopy.Text = "複写"
        '
        'mnuCut
        '
        Me.mnuCut.Text = "切取"
        '
        'mnuPaste
        '
        Me.mnuPaste.Text = "貼付"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "戻る"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.DateTimeViewPositionLabel)
        Me.TabPage1.Controls.Add(Me.DateTimeViewPositionComboBox)
        Me.TabPage1.Controls.Add(Me.btnDateWidth)
        Me.TabPage1.Controls.Add(Me.DateTime1NameTextBox)
        Me.TabPage1.Controls.Add(Me.DateTime3AutoLabel)
        Me.TabPage1.Controls.Add(Me.DateTime3AutoComboBox)
        Me.TabPage1.Controls.Add(Me.DateTime2AutoLabel)
        Me.TabPage1.Controls.Add(Me.DateTime2AutoComboBox)
        Me.TabPage1.Controls.Add(Me.DateTime1AutoLabel)
        Me.TabPage1.Controls.Add(Me.DateTime1AutoComboBox)
        Me.TabPage1.Controls.Add(Me.DateTime3WitdhNumericUpDown)
        Me.TabPage1.Controls.Add(Me.DateTime2WitdhNumericUpDown)
        Me.TabPage1.Controls.Add(Me.DateTime1WitdhNumericUpDown)
        Me.TabPage1.Controls.Add(Me.DateTime2WitdhLabel)
        Me.TabPage1.Controls.Add(Me.DateTime1WitdhLabel)
        Me.TabPage1.Controls.Add(Me.DateTime3NameLabel)
        Me.TabPage1.Controls.Add(Me.DateTime3NameTextBox)
        Me.TabPage1.Controls.Add(Me.DateTime2NameLabel)
        Me.TabPage1.Controls.Add(Me.DateTime2NameTextBox)
        Me.TabPage1.Controls.Add(Me.lblDateTime1Name)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 245)
        Me.TabPage1.Text = "日時"
        '
        'DateTimeViewPositionLabel
        '
        Me.DateTimeViewPositionLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DateTimeViewPositionLabel.Location = New System.Drawing.Point(6, 208)
        Me.DateTimeViewPositionLabel.Name = "DateTimeViewPositionLabel"
        Me.DateTimeViewPositionLabel.Size = New System.Drawing.Size(59, 17)
        Me.DateTimeViewPositionLabel.Text = "表示位置"
        '
        'TblOptionBindingSource
        '
        Me.TblOptionBindingSource.DataMember = "tblOption"
        Me.TblOptionBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'DateTimeViewPositionComboBox
        '
        Me.DateTimeViewPositionComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTimeViewPosition", True))
        Me.DateTimeViewPositionComboBox.Items.Add("最初")
        Me.DateTimeViewPositionComboBox.Items.Add("中間")
        Me.DateTimeViewPositionComboBox.Items.Add("最後")
        Me.DateTimeViewPositionComboBox.Location = New System.Drawing.Point(82, 208)
        Me.DateTimeViewPositionComboBox.Name = "DateTimeViewPositionComboBox"
        Me.DateTimeViewPositionComboBox.Size = New System.Drawing.Size(135, 22)
        Me.DateTimeViewPositionComboBox.TabIndex = 11
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnDateWidth
        '
        Me.btnDateWidth.Location = New System.Drawing.Point(160, 171)
        Me.btnDateWidth.Name = "btnDateWidth"
        Me.btnDateWidth.Size = New System.Drawing.Size(57, 20)
        Me.btnDateWidth.TabIndex = 10
        Me.btnDateWidth.Text = "取得"
        '
        'DateTime1NameTextBox
        '
        Me.DateTime1NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime1Name", True))
        Me.DateTime1NameTextBox.Location = New System.Drawing.Point(59, 24)
        Me.DateTime1NameTextBox.MaxLength = 10
        Me.DateTime1NameTextBox.Name = "DateTime1NameTextBox"
        Me.DateTime1NameTextBox.Size = New System.Drawing.Size(95, 21)
        Me.DateTime1NameTextBox.TabIndex = 1
        '
        'DateTime3AutoComboBox
        '
        Me.DateTime3AutoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime3Auto", True))
        Me.DateTime3AutoComboBox.Items.Add("しない")
        Me.DateTime3AutoComboBox.Items.Add("更新時")
        Me.DateTime3AutoComboBox.Items.Add("作成時")
        Me.DateTime3AutoComboBox.Location = New System.Drawing.Point(82, 143)
        Me.DateTime3AutoComboBox.Name = "DateTime3AutoComboBox"
        Me.DateTime3AutoComboBox.Size = New System.Drawing.Size(72, 22)
        Me.DateTime3AutoComboBox.TabIndex = 9
        '
        'DateTime2AutoComboBox
        '
        Me.DateTime2AutoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime2Auto", True))
        Me.DateTime2AutoComboBox.Items.Add("しない")
        Me.DateTime2AutoComboBox.Items.Add("更新時")
        Me.DateTime2AutoComboBox.Items.Add("作成時")
        Me.DateTime2AutoComboBox.Location = New System.Drawing.Point(82, 95)
        Me.DateTime2AutoComboBox.Name = "DateTime2AutoComboBox"
        Me.DateTime2AutoComboBox.Size = New System.Drawing.Size(72, 22)
        Me.DateTime2AutoComboBox.TabIndex = 6
        '
        'DateTime1AutoComboBox
        '
        Me.DateTime1AutoComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime1Auto", True))
        Me.DateTime1AutoComboBox.Items.Add("しない")
        Me.DateTime1AutoComboBox.Items.Add("更新時")
        Me.DateTime1AutoComboBox.Items.Add("作成時")
        Me.DateTime1AutoComboBox.Location = New System.Drawing.Point(82, 47)
        Me.DateTime1AutoComboBox.Name = "DateTime1AutoComboBox"
        Me.DateTime1AutoComboBox.Size = New System.Drawing.Size(72, 22)
        Me.DateTime1AutoComboBox.TabIndex = 3
        '
        'DateTime3WitdhNumericUpDown
        '
        Me.DateTime3WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "DateTime3Witdh", True))
        Me.DateTime3WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.DateTime3WitdhNumericUpDown.Location = New System.Drawing.Point(160, 120)
        Me.DateTime3WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DateTime3WitdhNumericUpDown.Name = "DateTime3WitdhNumericUpDown"
        Me.DateTime3WitdhNumericUpDown.Size = New System.Drawing.Size(57, 22)
        Me.DateTime3WitdhNumericUpDown.TabIndex = 8
        '
        'DateTime2WitdhNumericUpDown
        '
        Me.DateTime2WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "DateTime2Witdh", True))
        Me.DateTime2WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.DateTime2WitdhNumericUpDown.Location = New System.Drawing.Point(160, 72)
        Me.DateTime2WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DateTime2WitdhNumericUpDown.Name = "DateTime2WitdhNumericUpDown"
        Me.DateTime2WitdhNumericUpDown.Size = New System.Drawing.Size(57, 22)
        Me.DateTime2WitdhNumericUpDown.TabIndex = 5
        '
        'DateTime1WitdhNumericUpDown
        '
        Me.DateTime1WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "DateTime1Witdh", True))
        Me.DateTime1WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.DateTime1WitdhNumericUpDown.Location = New System.Drawing.Point(160, 24)
        Me.DateTime1WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DateTime1WitdhNumericUpDown.Name = "DateTime1WitdhNumericUpDown"
        Me.DateTime1WitdhNumericUpDown.Size = New System.Drawing.Size(57, 22)
        Me.DateTime1WitdhNumericUpDown.TabIndex = 2
        '
        'DateTime3NameTextBox
        '
        Me.DateTime3NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime3Name", True))
        Me.DateTime3NameTextBox.Location = New System.Drawing.Point(59, 120)
        Me.DateTime3NameTextBox.MaxLength = 10
        Me.DateTime3NameTextBox.Name = "DateTime3NameTextBox"
        Me.DateTime3NameTextBox.Size = New System.Drawing.Size(95, 21)
        Me.DateTime3NameTextBox.TabIndex = 7
        '
        'DateTime2NameTextBox
        '
        Me.DateTime2NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTime2Name", True))
        Me.DateTime2NameTextBox.Location = New System.Drawing.Point(59, 71)
        Me.DateTime2NameTextBox.MaxLength = 10
        Me.DateTime2NameTextBox.Name = "DateTime2NameTextBox"
        Me.DateTime2NameTextBox.Size = New System.Drawing.Size(95, 21)
        Me.DateTime2NameTextBox.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.btnTextWidth)
        Me.TabPage2.Controls.Add(Me.Title8WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title7WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title8NameLabel)
        Me.TabPage2.Controls.Add(Me.Title8NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title7NameLabel)
        Me.TabPage2.Controls.Add(Me.Title7NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title6WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title5WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title4WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title3WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title2WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Title1WitdhNumericUpDown)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Title6NameLabel)
        Me.TabPage2.Controls.Add(Me.Title6NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title5NameLabel)
        Me.TabPage2.Controls.Add(Me.Title5NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title4NameLabel)
        Me.TabPage2.Controls.Add(Me.Title4NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title3NameLabel)
        Me.TabPage2.Controls.Add(Me.Title3NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title2NameLabel)
        Me.TabPage2.Controls.Add(Me.Title2NameTextBox)
        Me.TabPage2.Controls.Add(Me.Title1NameLabel)
        Me.TabPage2.Controls.Add(Me.Title1NameTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 242)
        Me.TabPage2.Text = "文字"
        '
        'btnTextWidth
        '
        Me.btnTextWidth.Location = New System.Drawing.Point(155, 212)
        Me.btnTextWidth.Name = "btnTextWidth"
        Me.btnTextWidth.Size = New System.Drawing.Size(60, 20)
        Me.btnTextWidth.TabIndex = 17
        Me.btnTextWidth.Text = "取得"
        '
        'Title8WitdhNumericUpDown
        '
        Me.Title8WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title8Witdh", True))
        Me.Title8WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title8WitdhNumericUpDown.Location = New System.Drawing.Point(155, 184)
        Me.Title8WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title8WitdhNumericUpDown.Name = "Title8WitdhNumericUpDown"
        Me.Title8WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title8WitdhNumericUpDown.TabIndex = 16
        '
        'Title7WitdhNumericUpDown
        '
        Me.Title7WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title7Witdh", True))
        Me.Title7WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title7WitdhNumericUpDown.Location = New System.Drawing.Point(155, 161)
        Me.Title7WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title7WitdhNumericUpDown.Name = "Title7WitdhNumericUpDown"
        Me.Title7WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title7WitdhNumericUpDown.TabIndex = 14
        '
        'Title8NameTextBox
        '
        Me.Title8NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title8Name", True))
        Me.Title8NameTextBox.Location = New System.Drawing.Point(52, 184)
        Me.Title8NameTextBox.MaxLength = 10
        Me.Title8NameTextBox.Name = "Title8NameTextBox"
        Me.Title8NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title8NameTextBox.TabIndex = 15
        '
        'Title7NameTextBox
        '
        Me.Title7NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title7Name", True))
        Me.Title7NameTextBox.Location = New System.Drawing.Point(52, 161)
        Me.Title7NameTextBox.MaxLength = 10
        Me.Title7NameTextBox.Name = "Title7NameTextBox"
        Me.Title7NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title7NameTextBox.TabIndex = 13
        '
        'Title6WitdhNumericUpDown
        '
        Me.Title6WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title6Witdh", True))
        Me.Title6WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title6WitdhNumericUpDown.Location = New System.Drawing.Point(155, 138)
        Me.Title6WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title6WitdhNumericUpDown.Name = "Title6WitdhNumericUpDown"
        Me.Title6WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title6WitdhNumericUpDown.TabIndex = 12
        '
        'Title5WitdhNumericUpDown
        '
        Me.Title5WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title5Witdh", True))
        Me.Title5WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title5WitdhNumericUpDown.Location = New System.Drawing.Point(155, 115)
        Me.Title5WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title5WitdhNumericUpDown.Name = "Title5WitdhNumericUpDown"
        Me.Title5WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title5WitdhNumericUpDown.TabIndex = 10
        '
        'Title4WitdhNumericUpDown
        '
        Me.Title4WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title4Witdh", True))
        Me.Title4WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title4WitdhNumericUpDown.Location = New System.Drawing.Point(155, 92)
        Me.Title4WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title4WitdhNumericUpDown.Name = "Title4WitdhNumericUpDown"
        Me.Title4WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title4WitdhNumericUpDown.TabIndex = 8
        '
        'Title3WitdhNumericUpDown
        '
        Me.Title3WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title3Witdh", True))
        Me.Title3WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title3WitdhNumericUpDown.Location = New System.Drawing.Point(155, 69)
        Me.Title3WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title3WitdhNumericUpDown.Name = "Title3WitdhNumericUpDown"
        Me.Title3WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title3WitdhNumericUpDown.TabIndex = 6
        '
        'Title2WitdhNumericUpDown
        '
        Me.Title2WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title2Witdh", True))
        Me.Title2WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title2WitdhNumericUpDown.Location = New System.Drawing.Point(155, 46)
        Me.Title2WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title2WitdhNumericUpDown.Name = "Title2WitdhNumericUpDown"
        Me.Title2WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title2WitdhNumericUpDown.TabIndex = 4
        '
        'Title1WitdhNumericUpDown
        '
        Me.Title1WitdhNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "Title1Witdh", True))
        Me.Title1WitdhNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Title1WitdhNumericUpDown.Location = New System.Drawing.Point(155, 23)
        Me.Title1WitdhNumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Title1WitdhNumericUpDown.Name = "Title1WitdhNumericUpDown"
        Me.Title1WitdhNumericUpDown.Size = New System.Drawing.Size(60, 22)
        Me.Title1WitdhNumericUpDown.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(155, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.Text = "列幅"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(52, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 18)
        Me.Label2.Text = "項目名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Title6NameTextBox
        '
        Me.Title6NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title6Name", True))
        Me.Title6NameTextBox.Location = New System.Drawing.Point(52, 138)
        Me.Title6NameTextBox.MaxLength = 10
        Me.Title6NameTextBox.Name = "Title6NameTextBox"
        Me.Title6NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title6NameTextBox.TabIndex = 11
        '
        'Title5NameTextBox
        '
        Me.Title5NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title5Name", True))
        Me.Title5NameTextBox.Location = New System.Drawing.Point(52, 115)
        Me.Title5NameTextBox.MaxLength = 10
        Me.Title5NameTextBox.Name = "Title5NameTextBox"
        Me.Title5NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title5NameTextBox.TabIndex = 9
        '
        'Title4NameTextBox
        '
        Me.Title4NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title4Name", True))
        Me.Title4NameTextBox.Location = New System.Drawing.Point(52, 92)
        Me.Title4NameTextBox.MaxLength = 10
        Me.Title4NameTextBox.Name = "Title4NameTextBox"
        Me.Title4NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title4NameTextBox.TabIndex = 7
        '
        'Title3NameTextBox
        '
        Me.Title3NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title3Name", True))
        Me.Title3NameTextBox.Location = New System.Drawing.Point(52, 69)
        Me.Title3NameTextBox.MaxLength = 10
        Me.Title3NameTextBox.Name = "Title3NameTextBox"
        Me.Title3NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title3NameTextBox.TabIndex = 5
        '
        'Title2NameTextBox
        '
        Me.Title2NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title2Name", True))
        Me.Title2NameTextBox.Location = New System.Drawing.Point(52, 46)
        Me.Title2NameTextBox.MaxLength = 10
        Me.Title2NameTextBox.Name = "Title2NameTextBox"
        Me.Title2NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title2NameTextBox.TabIndex = 3
        '
        'Title1NameTextBox
        '
        Me.Title1NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Title1Name", True))
        Me.Title1NameTextBox.Location = New System.Drawing.Point(52, 23)
        Me.Title1NameTextBox.MaxLength = 10
        Me.Title1NameTextBox.Name = "Title1NameTextBox"
        Me.Title1NameTextBox.Size = New System.Drawing.Size(97, 21)
        Me.Title1NameTextBox.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.Note1NameLabel)
        Me.TabPage3.Controls.Add(Me.Note1NameTextBox)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.nudTabWidth)
        Me.TabPage3.Controls.Add(Me.Template1Label)
        Me.TabPage3.Controls.Add(Me.Template1TextBox)
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(232, 242)
        Me.TabPage3.Text = "メモ"
        '
        'Note1NameLabel
        '
        Me.Note1NameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Note1NameLabel.Location = New System.Drawing.Point(5, 10)
        Me.Note1NameLabel.Name = "Note1NameLabel"
        Me.Note1NameLabel.Size = New System.Drawing.Size(59, 21)
        Me.Note1NameLabel.Text = "項目名"
        Me.Note1NameLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Note1NameTextBox
        '
        Me.Note1NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Note1Name", True))
        Me.Note1NameTextBox.Location = New System.Drawing.Point(70, 10)
        Me.Note1NameTextBox.MaxLength = 10
        Me.Note1NameTextBox.Name = "Note1NameTextBox"
        Me.Note1NameTextBox.Size = New System.Drawing.Size(148, 21)
        Me.Note1NameTextBox.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(132, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 16)
        Me.Label13.Text = "(半角文字数)"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(5, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 21)
        Me.Label12.Text = "Tab幅"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudTabWidth
        '
        Me.nudTabWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "NoteNameViewText1", True))
        Me.nudTabWidth.Location = New System.Drawing.Point(70, 212)
        Me.nudTabWidth.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTabWidth.Name = "nudTabWidth"
        Me.nudTabWidth.Size = New System.Drawing.Size(56, 22)
        Me.nudTabWidth.TabIndex = 3
        Me.nudTabWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Template1TextBox
        '
        Me.Template1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "Template1", True))
        Me.Template1TextBox.Location = New System.Drawing.Point(70, 48)
        Me.Template1TextBox.MaxLength = 100
        Me.Template1TextBox.Multiline = True
        Me.Template1TextBox.Name = "Template1TextBox"
        Me.Template1TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Template1TextBox.Size = New System.Drawing.Size(148, 149)
        Me.Template1TextBox.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.cbxSortKey5)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.cbxSortKey5Name)
        Me.TabPage4.Controls.Add(Me.cbxSortKey4)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.cbxSortKey4Name)
        Me.TabPage4.Controls.Add(Me.lblSort)
        Me.TabPage4.Controls.Add(Me.lblKoumoku)
        Me.TabPage4.Controls.Add(Me.lblYuusen)
        Me.TabPage4.Controls.Add(Me.cbxSortKey3)
        Me.TabPage4.Controls.Add(Me.cbxSortKey2)
        Me.TabPage4.Controls.Add(Me.cbxSortKey1)
        Me.TabPage4.Controls.Add(Me.SortKey3NameLabel)
        Me.TabPage4.Controls.Add(Me.cbxSortKey3Name)
        Me.TabPage4.Controls.Add(Me.SortKey2NameLabel)
        Me.TabPage4.Controls.Add(Me.cbxSortKey2Name)
        Me.TabPage4.Controls.Add(Me.SortKey1NameLabel)
        Me.TabPage4.Controls.Add(Me.cbxSortKey1Name)
        Me.TabPage4.Location = New System.Drawing.Point(0, 0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(232, 242)
        Me.TabPage4.Text = "並替"
        '
        'cbxSortKey5
        '
        Me.cbxSortKey5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "TitleNameViewText2", True))
        Me.cbxSortKey5.Items.Add("昇順")
        Me.cbxSortKey5.Items.Add("降順")
        Me.cbxSortKey5.Location = New System.Drawing.Point(153, 173)
        Me.cbxSortKey5.Name = "cbxSortKey5"
        Me.cbxSortKey5.Size = New System.Drawing.Size(59, 22)
        Me.cbxSortKey5.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(14, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 22)
        Me.Label7.Text = "5番目"
        '
        'cbxSortKey5Name
        '
        Me.cbxSortKey5Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "TitleNameViewText1", True))
        Me.cbxSortKey5Name.Items.Add("")
        Me.cbxSortKey5Name.Items.Add("日時1")
        Me.cbxSortKey5Name.Items.Add("日時2")
        Me.cbxSortKey5Name.Items.Add("日時3")
        Me.cbxSortKey5Name.Items.Add("文字1")
        Me.cbxSortKey5Name.Items.Add("文字2")
        Me.cbxSortKey5Name.Items.Add("文字3")
        Me.cbxSortKey5Name.Items.Add("文字4")
        Me.cbxSortKey5Name.Items.Add("文字5")
        Me.cbxSortKey5Name.Items.Add("文字6")
        Me.cbxSortKey5Name.Items.Add("文字7")
        Me.cbxSortKey5Name.Items.Add("文字8")
        Me.cbxSortKey5Name.Location = New System.Drawing.Point(63, 173)
        Me.cbxSortKey5Name.Name = "cbxSortKey5Name"
        Me.cbxSortKey5Name.Size = New System.Drawing.Size(84, 22)
        Me.cbxSortKey5Name.TabIndex = 9
        '
        'cbxSortKey4
        '
        Me.cbxSortKey4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTimeNameViewText2", True))
        Me.cbxSortKey4.Items.Add("昇順")
        Me.cbxSortKey4.Items.Add("降順")
        Me.cbxSortKey4.Location = New System.Drawing.Point(153, 140)
        Me.cbxSortKey4.Name = "cbxSortKey4"
        Me.cbxSortKey4.Size = New System.Drawing.Size(59, 22)
        Me.cbxSortKey4.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(14, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 22)
        Me.Label4.Text = "4番目"
        '
        'cbxSortKey4Name
        '
        Me.cbxSortKey4Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "DateTimeNameViewText1", True))
        Me.cbxSortKey4Name.Items.Add("")
        Me.cbxSortKey4Name.Items.Add("日時1")
        Me.cbxSortKey4Name.Items.Add("日時2")
        Me.cbxSortKey4Name.Items.Add("日時3")
        Me.cbxSortKey4Name.Items.Add("文字1")
        Me.cbxSortKey4Name.Items.Add("文字2")
        Me.cbxSortKey4Name.Items.Add("文字3")
        Me.cbxSortKey4Name.Items.Add("文字4")
        Me.cbxSortKey4Name.Items.Add("文字5")
        Me.cbxSortKey4Name.Items.Add("文字6")
        Me.cbxSortKey4Name.Items.Add("文字7")
        Me.cbxSortKey4Name.Items.Add("文字8")
        Me.cbxSortKey4Name.Location = New System.Drawing.Point(63, 140)
        Me.cbxSortKey4Name.Name = "cbxSortKey4Name"
        Me.cbxSortKey4Name.Size = New System.Drawing.Size(84, 22)
        Me.cbxSortKey4Name.TabIndex = 7
        '
        'lblSort
        '
        Me.lblSort.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSort.Location = New System.Drawing.Point(153, 18)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(59, 14)
        Me.lblSort.Text = "並替"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKoumoku
        '
        Me.lblKoumoku.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblKoumoku.Location = New System.Drawing.Point(67, 18)
        Me.lblKoumoku.Name = "lblKoumoku"
        Me.lblKoumoku.Size = New System.Drawing.Size(79, 13)
        Me.lblKoumoku.Text = "項目"
        Me.lblKoumoku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblYuusen
        '
        Me.lblYuusen.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYuusen.Location = New System.Drawing.Point(7, 18)
        Me.lblYuusen.Name = "lblYuusen"
        Me.lblYuusen.Size = New System.Drawing.Size(50, 14)
        Me.lblYuusen.Text = "優先度"
        Me.lblYuusen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbxSortKey3
        '
        Me.cbxSortKey3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey3", True))
        Me.cbxSortKey3.Items.Add("昇順")
        Me.cbxSortKey3.Items.Add("降順")
        Me.cbxSortKey3.Location = New System.Drawing.Point(153, 107)
        Me.cbxSortKey3.Name = "cbxSortKey3"
        Me.cbxSortKey3.Size = New System.Drawing.Size(59, 22)
        Me.cbxSortKey3.TabIndex = 6
        '
        'cbxSortKey2
        '
        Me.cbxSortKey2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey2", True))
        Me.cbxSortKey2.Items.Add("昇順")
        Me.cbxSortKey2.Items.Add("降順")
        Me.cbxSortKey2.Location = New System.Drawing.Point(153, 74)
        Me.cbxSortKey2.Name = "cbxSortKey2"
        Me.cbxSortKey2.Size = New System.Drawing.Size(59, 22)
        Me.cbxSortKey2.TabIndex = 4
        '
        'cbxSortKey1
        '
        Me.cbxSortKey1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey1", True))
        Me.cbxSortKey1.Items.Add("昇順")
        Me.cbxSortKey1.Items.Add("降順")
        Me.cbxSortKey1.Location = New System.Drawing.Point(153, 41)
        Me.cbxSortKey1.Name = "cbxSortKey1"
        Me.cbxSortKey1.Size = New System.Drawing.Size(59, 22)
        Me.cbxSortKey1.TabIndex = 2
        '
        'cbxSortKey3Name
        '
        Me.cbxSortKey3Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey3Name", True))
        Me.cbxSortKey3Name.Items.Add("")
        Me.cbxSortKey3Name.Items.Add("日時1")
        Me.cbxSortKey3Name.Items.Add("日時2")
        Me.cbxSortKey3Name.Items.Add("日時3")
        Me.cbxSortKey3Name.Items.Add("文字1")
        Me.cbxSortKey3Name.Items.Add("文字2")
        Me.cbxSortKey3Name.Items.Add("文字3")
        Me.cbxSortKey3Name.Items.Add("文字4")
        Me.cbxSortKey3Name.Items.Add("文字5")
        Me.cbxSortKey3Name.Items.Add("文字6")
        Me.cbxSortKey3Name.Items.Add("文字7")
        Me.cbxSortKey3Name.Items.Add("文字8")
        Me.cbxSortKey3Name.Location = New System.Drawing.Point(63, 107)
        Me.cbxSortKey3Name.Name = "cbxSortKey3Name"
        Me.cbxSortKey3Name.Size = New System.Drawing.Size(84, 22)
        Me.cbxSortKey3Name.TabIndex = 5
        '
        'cbxSortKey2Name
        '
        Me.cbxSortKey2Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey2Name", True))
        Me.cbxSortKey2Name.Items.Add("")
        Me.cbxSortKey2Name.Items.Add("日時1")
        Me.cbxSortKey2Name.Items.Add("日時2")
        Me.cbxSortKey2Name.Items.Add("日時3")
        Me.cbxSortKey2Name.Items.Add("文字1")
        Me.cbxSortKey2Name.Items.Add("文字2")
        Me.cbxSortKey2Name.Items.Add("文字3")
        Me.cbxSortKey2Name.Items.Add("文字4")
        Me.cbxSortKey2Name.Items.Add("文字5")
        Me.cbxSortKey2Name.Items.Add("文字6")
        Me.cbxSortKey2Name.Items.Add("文字7")
        Me.cbxSortKey2Name.Items.Add("文字8")
        Me.cbxSortKey2Name.Location = New System.Drawing.Point(63, 74)
        Me.cbxSortKey2Name.Name = "cbxSortKey2Name"
        Me.cbxSortKey2Name.Size = New System.Drawing.Size(84, 22)
        Me.cbxSortKey2Name.TabIndex = 3
        '
        'cbxSortKey1Name
        '
        Me.cbxSortKey1Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "SortKey1Name", True))
        Me.cbxSortKey1Name.Items.Add("")
        Me.cbxSortKey1Name.Items.Add("日時1")
        Me.cbxSortKey1Name.Items.Add("日時2")
        Me.cbxSortKey1Name.Items.Add("日時3")
        Me.cbxSortKey1Name.Items.Add("文字1")
        Me.cbxSortKey1Name.Items.Add("文字2")
        Me.cbxSortKey1Name.Items.Add("文字3")
        Me.cbxSortKey1Name.Items.Add("文字4")
        Me.cbxSortKey1Name.Items.Add("文字5")
        Me.cbxSortKey1Name.Items.Add("文字6")
        Me.cbxSortKey1Name.Items.Add("文字7")
        Me.cbxSortKey1Name.Items.Add("文字8")
        Me.cbxSortKey1Name.Location = New System.Drawing.Point(63, 41)
        Me.cbxSortKey1Name.Name = "cbxSortKey1Name"
        Me.cbxSortKey1Name.Size = New System.Drawing.Size(84, 22)
        Me.cbxSortKey1Name.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Controls.Add(Me.btnFontDel)
        Me.TabPage5.Controls.Add(Me.btnFontAdd)
        Me.TabPage5.Controls.Add(Me.FontSize1NumericUpDown)
        Me.TabPage5.Controls.Add(Me.FontStile1Label)
        Me.TabPage5.Controls.Add(Me.cbxFontStile1)
        Me.TabPage5.Controls.Add(Me.FontSize1Label)
        Me.TabPage5.Controls.Add(Me.FontName1Label)
        Me.TabPage5.Controls.Add(Me.cmbFontName1)
        Me.TabPage5.Location = New System.Drawing.Point(0, 0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(232, 242)
        Me.TabPage5.Text = "書式"
        '
        'btnFontDel
        '
        Me.btnFontDel.Location = New System.Drawing.Point(160, 45)
        Me.btnFontDel.Name = "btnFontDel"
        Me.btnFontDel.Size = New System.Drawing.Size(51, 20)
        Me.btnFontDel.TabIndex = 7
        Me.btnFontDel.Text = "削除"
        '
        'btnFontAdd
        '
        Me.btnFontAdd.Location = New System.Drawing.Point(96, 45)
        Me.btnFontAdd.Name = "btnFontAdd"
        Me.btnFontAdd.Size = New System.Drawing.Size(51, 20)
        Me.btnFontAdd.TabIndex = 6
        Me.btnFontAdd.Text = "追加"
        '
        'FontSize1NumericUpDown
        '
        Me.FontSize1NumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TblOptionBindingSource, "FontSize1", True))
        Me.FontSize1NumericUpDown.Location = New System.Drawing.Point(96, 79)
        Me.FontSize1NumericUpDown.Name = "FontSize1NumericUpDown"
        Me.FontSize1NumericUpDown.Size = New System.Drawing.Size(70, 22)
        Me.FontSize1NumericUpDown.TabIndex = 2
        '
        'cbxFontStile1
        '
        Me.cbxFontStile1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "FontStile1", True))
        Me.cbxFontStile1.Items.Add("標準")
        Me.cbxFontStile1.Items.Add("太字")
        Me.cbxFontStile1.Items.Add("斜体")
        Me.cbxFontStile1.Location = New System.Drawing.Point(96, 116)
        Me.cbxFontStile1.Name = "cbxFontStile1"
        Me.cbxFontStile1.Size = New System.Drawing.Size(70, 22)
        Me.cbxFontStile1.TabIndex = 3
        '
        'cmbFontName1
        '
        Me.cmbFontName1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblOptionBindingSource, "FontName1", True))
        Me.cmbFontName1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbFontName1.Location = New System.Drawing.Point(96, 16)
        Me.cmbFontName1.Name = "cmbFontName1"
        Me.cmbFontName1.Size = New System.Drawing.Size(115, 22)
        Me.cmbFontName1.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Controls.Add(Me.cebShipAuto)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.txbRegiKey)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.rbtOpenAuto)
        Me.TabPage6.Controls.Add(Me.rbtOpenSelect)
        Me.TabPage6.Controls.Add(Me.lblRegist)
        Me.TabPage6.Controls.Add(Me.Label3)
        Me.TabPage6.Location = New System.Drawing.Point(0, 0)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(240, 245)
        Me.TabPage6.Text = "起動"
        '
        'cebShipAuto
        '
        Me.cebShipAuto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cebShipAuto.Location = New System.Drawing.Point(16, 87)
        Me.cebShipAuto.Name = "cebShipAuto"
        Me.cebShipAuto.Size = New System.Drawing.Size(191, 20)
        Me.cebShipAuto.TabIndex = 3
        Me.cebShipAuto.Text = "SIP自動起動"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 17)
        Me.Label6.Text = "Version 1.62　Copyright GalnoZo"
        '
        'txbRegiKey
        '
        Me.txbRegiKey.Location = New System.Drawing.Point(81, 126)
        Me.txbRegiKey.Name = "txbRegiKey"
        Me.txbRegiKey.Size = New System.Drawing.Size(142, 21)
        Me.txbRegiKey.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(16, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 18)
        Me.Label5.Text = "登録キー"
        '
        'rbtOpenAuto
        '
        Me.rbtOpenAuto.Checked = True
        Me.rbtOpenAuto.Location = New System.Drawing.Point(31, 25)
        Me.rbtOpenAuto.Name = "rbtOpenAuto"
        Me.rbtOpenAuto.Size = New System.Drawing.Size(179, 20)
        Me.rbtOpenAuto.TabIndex = 1
        Me.rbtOpenAuto.Text = "前回使用したファイルを開く"
        '
        'rbtOpenSelect
        '
        Me.rbtOpenSelect.Location = New System.Drawing.Point(31, 51)
        Me.rbtOpenSelect.Name = "rbtOpenSelect"
        Me.rbtOpenSelect.Size = New System.Drawing.Size(179, 20)
        Me.rbtOpenSelect.TabIndex = 2
        Me.rbtOpenSelect.Text = "起動時にファイルを選択する"
        '
        'lblRegist
        '
        Me.lblRegist.Location = New System.Drawing.Point(35, 150)
        Me.lblRegist.Name = "lblRegist"
        Me.lblRegist.Size = New System.Drawing.Size(188, 31)
        Me.lblRegist.Text = "試用中"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(16, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 18)
        Me.Label3.Text = "起動時の動作"
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmOption"
        Me.Text = "myPNDB設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblOptionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents DateTime1NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTime3NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTime2NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Title6NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title5NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title4NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title3NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title2NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title1NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblDateTime1Name As System.Windows.Forms.Label
    Friend WithEvents DateTime2NameLabel As System.Windows.Forms.Label
    Friend WithEvents DateTime3NameLabel As System.Windows.Forms.Label
    Friend WithEvents DateTime1WitdhLabel As System.Windows.Forms.Label
    Friend WithEvents DateTime2WitdhLabel As System.Windows.Forms.Label
    Friend WithEvents Title1NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title2NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title3NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title4NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title5NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title6NameLabel As System.Windows.Forms.Label
    Friend WithEvents Template1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Template1Label As System.Windows.Forms.Label
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents cbxFontStile1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFontName1 As System.Windows.Forms.ComboBox
    Friend WithEvents FontName1Label As System.Windows.Forms.Label
    Friend WithEvents FontSize1Label As System.Windows.Forms.Label
    Friend WithEvents FontStile1Label As System.Windows.Forms.Label
    Friend WithEvents cbxSortKey3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey3Name As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey2Name As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey1Name As System.Windows.Forms.ComboBox
    Friend WithEvents SortKey1NameLabel As System.Windows.Forms.Label
    Friend WithEvents SortKey2NameLabel As System.Windows.Forms.Label
    Friend WithEvents SortKey3NameLabel As System.Windows.Forms.Label
    Friend WithEvents FontSize1NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTime3WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTime2WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTime1WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTime3AutoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateTime2AutoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateTime1AutoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Title6WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title5WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title4WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title3WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title2WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title1WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTime1AutoLabel As System.Windows.Forms.Label
    Friend WithEvents DateTime2AutoLabel As System.Windows.Forms.Label
    Friend WithEvents DateTime3AutoLabel As System.Windows.Forms.Label
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents lblKoumoku As System.Windows.Forms.Label
    Friend WithEvents lblYuusen As System.Windows.Forms.Label
    Friend WithEvents mnuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblRegist As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbtOpenAuto As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOpenSelect As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txbRegiKey As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents Title8NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title7NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Title8WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title7WitdhNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Title7NameLabel As System.Windows.Forms.Label
    Friend WithEvents Title8NameLabel As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cebShipAuto As System.Windows.Forms.CheckBox
    Friend WithEvents btnDateWidth As System.Windows.Forms.Button
    Friend WithEvents btnTextWidth As System.Windows.Forms.Button
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Note1NameLabel As System.Windows.Forms.Label
    Friend WithEvents Note1NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents nudTabWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimeViewPositionLabel As System.Windows.Forms.Label
    Friend WithEvents DateTimeViewPositionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbxSortKey5Name As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortKey4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxSortKey4Name As System.Windows.Forms.ComboBox
    Friend WithEvents btnFontDel As System.Windows.Forms.Button
    Friend WithEvents btnFontAdd As System.Windows.Forms.Button
End Class
