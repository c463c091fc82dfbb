<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTagGrid
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuAddNew = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.mnuDelAll = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.TblTagBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblTagTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
        Me.TblTagDataGrid = New System.Windows.Forms.DataGrid
        Me.TblTagTableStyleDataGridTableStyle = New System.Windows.Forms.DataGridTableStyle
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.TblPNDBTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
        Dim DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
        Dim DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
        DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SuspendLayout()
        '
        'DataGridTextBoxColumn2
        '
        DataGridTextBoxColumn2.Format = ""
        DataGridTextBoxColumn2.FormatInfo = Nothing
        DataGridTextBoxColumn2.HeaderText = "番号"
        DataGridTextBoxColumn2.MappingName = "TagSortKey"
        DataGridTextBoxColumn2.NullText = ""
        DataGridTextBoxColumn2.Width = 60
        '
        'DataGridTextBoxColumn1
        '
        DataGridTextBoxColumn1.Format = ""
        DataGridTextBoxColumn1.FormatInfo = Nothing
        DataGridTextBoxColumn1.HeaderText = "タグ名"
        DataGridTextBoxColumn1.MappingName = "TagName"
        DataGridTextBoxColumn1.NullText = ""
        DataGridTextBoxColumn1.Width = 160
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuAddNew)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'mnuAddNew
        '
        Me.mnuAddNew.Text = "追加"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.mnuEdit)
        Me.MenuItem2.MenuItems.Add(Me.mnuDel)
        Me.MenuItem2.MenuItems.Add(Me.mnuDelAll)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem1)
        Me.MenuItem2.MenuItems.Add(Me.mnuClose)
        Me.MenuItem2.Text = "メニュー"
        '
        'mnuEdit
        '
        Me.mnuEdit.Text = "修正"
        '
        'mnuDel
        '
        Me.mnuDel.Text = "削除"
        '
        'mnuDelAll
        '
        Me.mnuDelAll.Text = "すべて削除"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "戻る"
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblTagBindingSource
        '
        Me.TblTagBindingSource.DataMember = "tblTag"
        Me.TblTagBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'TblTagDataGrid
        '
        Me.TblTagDataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TblTagDataGrid.DataSource = Me.TblTagBindingSource
        Me.TblTagDataGrid.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TblTagDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.TblTagDataGrid.Name = "TblTagDataGrid"
        Me.TblTagDataGrid.RowHeadersVisible = False
        Me.TblTagDataGrid.Size = New System.Drawing.Size(240, 268)
        Me.TblTagDataGrid.TabIndex = 0
        Me.TblTagDataGrid.TableStyles.Add(Me.TblTagTableStyleDataGridTableStyle)
        '
        'TblTagTableStyleDataGridTableStyle
        '
        Me.TblTagTableStyleDataGridTableStyle.GridColumnStyles.Add(Me.TagIDDataGridColumnStyleDataGridTextBoxColumn)
        Me.TblTagTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn2)
        Me.TblTagTableStyleDataGridTableStyle.GridColumnStyles.Add(DataGridTextBoxColumn1)
        Me.TblTagTableStyleDataGridTableStyle.MappingName = "tblTag"
        '
        'TagIDDataGridColumnStyleDataGridTextBoxColumn
        '
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.Format = ""
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.FormatInfo = Nothing
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.HeaderText = "ID"
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.MappingName = "TagID"
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.NullText = ""
        Me.TagIDDataGridColumnStyleDataGridTextBoxColumn.Width = 0
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'TblPNDBTableAdapter
        '
        Me.TblPNDBTableAdapter.ClearBeforeFill = True
        '
        'frmTagGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TblTagDataGrid)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmTagGrid"
        Me.Text = "myPNDBタグ一覧"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblTagBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblTagTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents TblTagDataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents TblTagTableStyleDataGridTableStyle As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents mnuAddNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents TagIDDataGridColumnStyleDataGridTextBoxColumn As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents TblPNDBTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelAll As System.Windows.Forms.MenuItem

End Class
