<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTagEdit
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuCut = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.TagIDLabel = New System.Windows.Forms.Label
        Me.TblTagBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPNDBDataSet = New myPNDBDataSet
        Me.tbxTagID = New System.Windows.Forms.TextBox
        Me.TagSortKeyLabel = New System.Windows.Forms.Label
        Me.tbxTagSortKey = New System.Windows.Forms.TextBox
        Me.TagNameLabel = New System.Windows.Forms.Label
        Me.tbxTagName = New System.Windows.Forms.TextBox
        Me.TblTagTableAdapter = New myPNDBDataSetTableAdapters.tblTagTableAdapter
        Me.TblOptionTableAdapter = New myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.tbxTagNameEdit = New System.Windows.Forms.TextBox
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.SuspendLayout()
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
        'TagIDLabel
        '
        Me.TagIDLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TagIDLabel.Location = New System.Drawing.Point(3, 12)
        Me.TagIDLabel.Name = "TagIDLabel"
        Me.TagIDLabel.Size = New System.Drawing.Size(64, 30)
        Me.TagIDLabel.Text = "ID"
        Me.TagIDLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'tbxTagID
        '
        Me.tbxTagID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblTagBindingSource, "TagID", True))
        Me.tbxTagID.Enabled = False
        Me.tbxTagID.Location = New System.Drawing.Point(73, 12)
        Me.tbxTagID.Name = "tbxTagID"
        Me.tbxTagID.Size = New System.Drawing.Size(103, 21)
        Me.tbxTagID.TabIndex = 0
        Me.tbxTagID.TabStop = False
        '
        'TagSortKeyLabel
        '
        Me.TagSortKeyLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TagSortKeyLabel.Location = New System.Drawing.Point(3, 55)
        Me.TagSortKeyLabel.Name = "TagSortKeyLabel"
        Me.TagSortKeyLabel.Size = New System.Drawing.Size(64, 30)
        Me.TagSortKeyLabel.Text = "番号"
        Me.TagSortKeyLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxTagSortKey
        '
        Me.tbxTagSortKey.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblTagBindingSource, "TagSortKey", True))
        Me.tbxTagSortKey.Location = New System.Drawing.Point(73, 55)
        Me.tbxTagSortKey.Name = "tbxTagSortKey"
        Me.tbxTagSortKey.Size = New System.Drawing.Size(103, 21)
        Me.tbxTagSortKey.TabIndex = 1
        '
        'TagNameLabel
        '
        Me.TagNameLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TagNameLabel.Location = New System.Drawing.Point(3, 98)
        Me.TagNameLabel.Name = "TagNameLabel"
        Me.TagNameLabel.Size = New System.Drawing.Size(64, 30)
        Me.TagNameLabel.Text = "タグ名"
        Me.TagNameLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxTagName
        '
        Me.tbxTagName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblTagBindingSource, "TagName", True))
        Me.tbxTagName.Enabled = False
        Me.tbxTagName.Location = New System.Drawing.Point(73, 98)
        Me.tbxTagName.Name = "tbxTagName"
        Me.tbxTagName.Size = New System.Drawing.Size(34, 21)
        Me.tbxTagName.TabIndex = 11
        Me.tbxTagName.TabStop = False
        '
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'tbxTagNameEdit
        '
        Me.tbxTagNameEdit.Location = New System.Drawing.Point(73, 98)
        Me.tbxTagNameEdit.MaxLength = 20
        Me.tbxTagNameEdit.Name = "tbxTagNameEdit"
        Me.tbxTagNameEdit.Size = New System.Drawing.Size(144, 21)
        Me.tbxTagNameEdit.TabIndex = 2
        '
        'frmTagEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.tbxTagNameEdit)
        Me.Controls.Add(Me.TagIDLabel)
        Me.Controls.Add(Me.tbxTagID)
        Me.Controls.Add(Me.TagSortKeyLabel)
        Me.Controls.Add(Me.tbxTagSortKey)
        Me.Controls.Add(Me.TagNameLabel)
        Me.Controls.Add(Me.tbxTagName)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmTagEdit"
        Me.Text = "myPNDBタグ編集"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TagIDLabel As System.Windows.Forms.Label
    Friend WithEvents tbxTagID As System.Windows.Forms.TextBox
    Friend WithEvents TagSortKeyLabel As System.Windows.Forms.Label
    Friend WithEvents tbxTagSortKey As System.Windows.Forms.TextBox
    Friend WithEvents TagNameLabel As System.Windows.Forms.Label
    Friend WithEvents tbxTagName As System.Windows.Forms.TextBox
    Friend WithEvents MyPNDBDataSet As myPNDBDataSet
    Friend WithEvents TblTagBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblTagTableAdapter As myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents TblOptionTableAdapter As myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents tbxTagNameEdit As System.Windows.Forms.TextBox
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
