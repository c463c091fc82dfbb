<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrid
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
        Dim DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn9 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn10 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn11 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn12 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn13 As System.Windows.Forms.DataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuAddNew = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.mnuFileNew = New System.Windows.Forms.MenuItem
        Me.mnuCompact = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.mnuDelAll = New System.Windows.Forms.MenuItem
        Me.mnuFunction = New System.Windows.Forms.MenuItem
        Me.mnuSearch = New System.Windows.Forms.MenuItem
        Me.mnuFilterHistory = New System.Windows.Forms.MenuItem
        Me.mnuPermutation = New System.Windows.Forms.MenuItem
        Me.mnuTotal = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuTagMaster = New System.Windows.Forms.MenuItem
        Me.mnuOption = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.TblTagBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.cbxTagSelect = New System.Windows.Forms.ComboBox
        Me.TblTagTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.lblFileName = New System.Windows.Forms.Label
        Me.TblPNDBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblPNDBTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
        Me.TblPNDBDataGrid = New System.Windows.Forms.DataGrid
        Me.TblPNDBTableStyleDataGridTableStyle = New System.Windows.Forms.DataGridTableStyle
        Me.lblBunrui = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'DataGridTextBoxColumn1
        '
        DataGridTextBoxColumn1.Format = ""
        DataGridTextBoxColumn1.FormatInfo = Nothing
        DataGridTextBoxColumn1.HeaderText = "ID"
        DataGridTextBoxColumn1.MappingName = "PNDBID"
        DataGridTextBoxColumn1.NullText = ""
        DataGridTextBoxColumn1.Width = 0
        '
        'DataGridTextBoxColumn2
        '
        DataGridTextBoxColumn2.Format = ""
        DataGridTextBoxColumn2.FormatInfo = Nothing
        DataGridTextBoxColumn2.HeaderText = "日時1"
        DataGridTextBoxColumn2.MappingName = "DateTime1"
        DataGridTextBoxColumn2.NullText = ""
        '
        'DataGridTextBoxColumn3
        '
        DataGridTextBoxColumn3.Format = ""
        DataGridTextBoxColumn3.FormatInfo = Nothing
        DataGridTextBoxColumn3.HeaderText = "日時2"
        DataGridTextBoxColumn3.MappingName = "DateTime2"
        DataGridTextBoxColumn3.NullText = ""
        '
        'DataGridTextBoxColumn4
        '
        DataGridTextBoxColumn4.Format = ""
        DataGridTextBoxColumn4.FormatInfo = Nothing
        DataGridTextBoxColumn4.HeaderText = "日時3"
        DataGridTextBoxColumn4.MappingName = "DateTime3"
        DataGridTextBoxColumn4.NullText = ""
        '
        'DataGridTextBoxColumn5
        '
        DataGridTextBoxColumn5.Format = ""
        DataGridTextBoxColumn5.FormatInfo = Nothing
        DataGridTextBoxColumn5.HeaderText = "文字1"
        DataGridTextBoxColumn5.MappingName = "Title1"
        DataGridTextBoxColumn5.NullText = ""
        '
        'DataGridTextBoxColumn6
        '
        DataGridTextBoxColumn6.Format = ""
        DataGridTextBoxColumn6.FormatInfo = Nothing
        DataGridTextBoxColumn6.HeaderText = "文字2"
        DataGridTextBoxColumn6.MappingName = "Title2"
        DataGridTextBoxColumn6.NullText = ""
        '
        'DataGridTextBoxColumn7
        '
        DataGridTextBoxColumn7.Format = ""
        DataGridTextBoxColumn7.FormatInfo = Nothing
        DataGridTextBoxColumn7.HeaderText = "文字3"
        DataGridTextBoxColumn7.MappingName = "Title3"
        DataGridTextBoxColumn7.NullText = ""
        '
        'DataGridTextBoxColumn8
        '
        DataGridTextBoxColumn8.Format = ""
        DataGridTextBoxColumn8.FormatInfo = Nothing
        DataGridTextBoxColumn8.HeaderText = "文字4"
        DataGridTextBoxColumn8.MappingName = "Title4"
        DataGridTextBoxColumn8.NullText = ""
        '
        'DataGridTextBoxColumn9
        '
        DataGridTextBoxColumn9.Format = ""
        DataGridTextBoxColumn9.FormatInfo = Nothing
        DataGridTextBoxColumn9.HeaderText = "文字5"
        DataGridTextBoxColumn9.MappingName = "Title5"
        DataGridTextBoxColumn9.NullText = ""
        '
        'DataGridTextBoxColumn10
        '
        DataGridTextBoxColumn10.Format = ""
        DataGridTextBoxColumn10.FormatInfo = Nothing
        DataGridTextBoxColumn10.HeaderText = "文字6"
        DataGridTextBoxColumn10.MappingName = "Title6"
        DataGridTextBoxColumn10.NullText = ""
        '
        'DataGridTextBoxColumn11
        '
        DataGridTextBoxColumn11.Format = ""
        DataGridTextBoxColumn11.FormatInfo = Nothing
        DataGridTextBoxColumn11.HeaderText = "タグ"
        DataGridTextBoxColumn11.MappingName = "Tag1"
        DataGridTextBoxColumn11.NullText = ""
        DataGridTextBoxColumn11.Width = 0
        '
        'DataGridTextBoxColumn12
        '
        DataGridTextBoxColumn12.Format = ""
        DataGridTextBoxColumn12.FormatInfo = Nothing
        DataGridTextBoxColumn12.HeaderText = "文字7"
        DataGridTextBoxColumn12.MappingName = "Title7"
        DataGridTextBoxColumn12.NullText = ""
        '
        'DataGridTextBoxColumn13
        '
        DataGridTextBoxColumn13.Format = ""
        DataGridTextBoxColumn13.FormatInfo = Nothing
        DataGridTextBoxColumn13.HeaderText = "文字8"
        DataGridTextBoxColumn13.MappingName = "Title8"
        DataGridTextBoxColumn13.NullText = ""
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuAddNew)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'mnuAddNew
        '
        Me.mnuAddNew.Enabled = False
        Me.mnuAddNew.Text = "追加"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.mnuFileOpen)
        Me.MenuItem2.MenuItems.Add(Me.mnuFileNew)
        Me.MenuItem2.MenuItems.Add(Me.mnuCompact)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem1)
        Me.MenuItem2.MenuItems.Add(Me.mnuView)
        Me.MenuItem2.MenuItems.Add(Me.mnuEdit)
        Me.MenuItem2.MenuItems.Add(Me.mnuDel)
        Me.MenuItem2.MenuItems.Add(Me.mnuDelAll)
        Me.MenuItem2.MenuItems.Add(Me.mnuFunction)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.mnuTagMaster)
        Me.MenuItem2.MenuItems.Add(Me.mnuOption)
        Me.MenuItem2.MenuItems.Add(Me.mnuClose)
        Me.MenuItem2.Text = "メニュー"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Text = "ファイルを開く"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Text = "新規ファイル作成"
        '
        'mnuCompact
        '
        Me.mnuCompact.Enabled = False
        Me.mnuCompact.Text = "最適化"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuView
        '
        Me.mnuView.Enabled = False
        Me.mnuView.Text = "閲覧"
        '
        'mnuEdit
        '
        Me.mnuEdit.Enabled = False
        Me.mnuEdit.Text = "修正"
        '
        'mnuDel
        '
        Me.mnuDel.Enabled = False
        Me.mnuDel.Text = "削除"
        '
        'mnuDelAll
        '
        Me.mnuDelAll.Enabled = False
        Me.mnuDelAll.Text = "すべて削除"
        '
        'mnuFunction
        '
        Me.mnuFunction.Enabled = False
        Me.mnuFunction.MenuItems.Add(Me.mnuSearch)
        Me.mnuFunction.MenuItems.Add(Me.mnuFilterHistory)
        Me.mnuFunction.MenuItems.Add(Me.mnuPermutation)
        Me.mnuFunction.MenuItems.Add(Me.mnuTotal)
        Me.mnuFunction.Text = "機能"
        '
        'mnuSearch
        '
        Me.mnuSearch.Text = "抽出"
        '
        'mnuFilterHistory
        '
        Me.mnuFilterHistory.Text = "抽出履歴"
        '
        'mnuPermutation
        '
        Me.mnuPermutation.Text = "置換"
        '
        'mnuTotal
        '
        Me.mnuTotal.Text = "集計"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnuTagMaster
        '
        Me.mnuTagMaster.Enabled = False
        Me.mnuTagMaster.Text = "タグマスタ"
        '
        'mnuOption
        '
        Me.mnuOption.Enabled = False
        Me.mnuOption.Text = "オプション設定"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "終了"
        '
        'TblTagBindingSource
        '
        Me.TblTagBindingSource.DataMember = "tblTag"
        Me.TblTagBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cbxTagSelect
        '
        Me.cbxTagSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxTagSelect.DataSource = Me.TblTagBindingSource
        Me.cbxTagSelect.DisplayMember = "TagName"
        Me.cbxTagSelect.Enabled = False
        Me.cbxTagSelect.Location = New System.Drawing.Point(145, 1)
        Me.cbxTagSelect.Name = "cbxTagSelect"
        Me.cbxTagSelect.Size = New System.Drawing.Size(95, 22)
        Me.cbxTagSelect.TabIndex = 1
        Me.cbxTagSelect.ValueMember = "TagID"
        '
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'lblFileName
        '
        Me.lblFileName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFileName.Location = New System.Drawing.Point(0, 1)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(102, 20)
        Me.lblFileName.Text = "未接続"
        '
        'TblPNDBBindingSource
        '
        Me.TblPNDBBindingSource.DataMember = "tblPNDB"
        Me.TblPNDBBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'TblPNDBTableAdapter
        '
        Me.TblPNDBTableAdapter.ClearBeforeFill = True
        '
        'TblPNDBDataGrid
        '
        Me.TblPNDBDataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TblPNDBDataGrid.DataSource = Me.TblPNDBBindingSource
        Me.TblPNDBDataGrid.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TblPNDBDataGrid.Location = New System.Drawing.Point(0, 26)
        Me.TblPNDBDataGrid.Name = "TblPNDBDataGrid"
        Me.TblPNDBDataGrid.RowHeadersVisible = False
        Me.TblPNDBDataGrid.Size = New System.Drawing.Size(240, 242)
        Me.TblPNDBDataGrid.TabIndex = 0
        Me.TblPNDBDataGrid.TableStyles.Add(Me.TblPNDBTableStyleDataGridTableStyle)
        '
        'TblPNDBTableStyleDataGridTableStyle
        '
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn1)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn2)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn3)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn4)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn5)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn6)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn7)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn8)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn9)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn10)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn12)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn13)
        Me.TblPNDBTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn11)
        Me.TblPNDBTableStyleDataGridTableStyle.MappingName = "tblPNDB"
        '
        'lblBunrui
        '
        Me.lblBunrui.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBunrui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBunrui.Location = New System.Drawing.Point(88, 1)
        Me.lblBunrui.Name = "lblBunrui"
        Me.lblBunrui.Size = New System.Drawing.Size(51, 19)
        Me.lblBunrui.TabIndex = 2
        Me.lblBunrui.Text = "タグ"
        Me.lblBunrui.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'frmGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.lblBunrui)
        Me.Controls.Add(Me.TblPNDBDataGrid)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.cbxTagSelect)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmGrid"
        Me.Text = "myPNDB一覧"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbxTagSelect As System.Windows.Forms.ComboBox
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblTagBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblTagTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents mnuAddNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTagMaster As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOption As System.Windows.Forms.MenuItem
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents TblPNDBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblPNDBTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
    Friend WithEvents TblPNDBDataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents TblPNDBTableStyleDataGridTableStyle As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents lblBunrui As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCompact As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFunction As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPermutation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTotal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilterHistory As System.Windows.Forms.MenuItem

End Class
