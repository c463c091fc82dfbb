<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmView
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
        Me.mnuSearchGroup = New System.Windows.Forms.MenuItem
        Me.mnuSerch = New System.Windows.Forms.MenuItem
        Me.mnuSearchUndo = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuFirst = New System.Windows.Forms.MenuItem
        Me.mnuPrevious = New System.Windows.Forms.MenuItem
        Me.mnuNext = New System.Windows.Forms.MenuItem
        Me.mnuLast = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuImageView = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuDataCopy = New System.Windows.Forms.MenuItem
        Me.mnuAddNew = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.TblPNDBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.TblPNDBTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.lblRecNum = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txb1 = New System.Windows.Forms.TextBox
        Me.txbLbl1 = New System.Windows.Forms.TextBox
        Me.tbxPNDBID = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuSearchGroup)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'mnuSearchGroup
        '
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuSerch)
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuSearchUndo)
        Me.mnuSearchGroup.MenuItems.Add(Me.MenuItem4)
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuFirst)
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuPrevious)
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuNext)
        Me.mnuSearchGroup.MenuItems.Add(Me.mnuLast)
        Me.mnuSearchGroup.Text = "移動"
        '
        'mnuSerch
        '
        Me.mnuSerch.Text = "抽出"
        '
        'mnuSearchUndo
        '
        Me.mnuSearchUndo.Enabled = False
        Me.mnuSearchUndo.Text = "元に戻す"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'mnuFirst
        '
        Me.mnuFirst.Text = "最初へ"
        '
        'mnuPrevious
        '
        Me.mnuPrevious.Text = "前へ"
        '
        'mnuNext
        '
        Me.mnuNext.Text = "次へ"
        '
        'mnuLast
        '
        Me.mnuLast.Text = "最後へ"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.mnuImageView)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem1)
        Me.MenuItem2.MenuItems.Add(Me.mnuDataCopy)
        Me.MenuItem2.MenuItems.Add(Me.mnuAddNew)
        Me.MenuItem2.MenuItems.Add(Me.mnuEdit)
        Me.MenuItem2.MenuItems.Add(Me.mnuDel)
        Me.MenuItem2.MenuItems.Add(Me.mnuSelectAll)
        Me.MenuItem2.MenuItems.Add(Me.mnuCopy)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.mnuClose)
        Me.MenuItem2.Text = "メニュー"
        '
        'mnuImageView
        '
        Me.mnuImageView.Text = "画像表示"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuDataCopy
        '
        Me.mnuDataCopy.Text = "複製"
        '
        'mnuAddNew
        '
        Me.mnuAddNew.Text = "追加"
        '
        'mnuEdit
        '
        Me.mnuEdit.Text = "修正"
        '
        'mnuDel
        '
        Me.mnuDel.Text = "削除"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Text = "すべて選択"
        '
        'mnuCopy
        '
        Me.mnuCopy.Text = "複写"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "戻る"
        '
        'TblPNDBBindingSource
        '
        Me.TblPNDBBindingSource.DataMember = "tblPNDB"
        Me.TblPNDBBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblPNDBTableAdapter
        '
        Me.TblPNDBTableAdapter.ClearBeforeFill = True
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'lblRecNum
        '
        Me.lblRecNum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRecNum.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblRecNum.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblRecNum.Location = New System.Drawing.Point(0, 0)
        Me.lblRecNum.Name = "lblRecNum"
        Me.lblRecNum.Size = New System.Drawing.Size(240, 16)
        Me.lblRecNum.Text = "(None)"
        Me.lblRecNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Controls.Add(Me.txb1)
        Me.Panel1.Controls.Add(Me.txbLbl1)
        Me.Panel1.Controls.Add(Me.tbxPNDBID)
        Me.Panel1.Location = New System.Drawing.Point(0, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 252)
        '
        'txb1
        '
        Me.txb1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txb1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txb1.Location = New System.Drawing.Point(61, 0)
        Me.txb1.Multiline = True
        Me.txb1.Name = "txb1"
        Me.txb1.ReadOnly = True
        Me.txb1.Size = New System.Drawing.Size(158, 19)
        Me.txb1.TabIndex = 1
        '
        'txbLbl1
        '
        Me.txbLbl1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txbLbl1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txbLbl1.Location = New System.Drawing.Point(1, 0)
        Me.txbLbl1.Multiline = True
        Me.txbLbl1.Name = "txbLbl1"
        Me.txbLbl1.ReadOnly = True
        Me.txbLbl1.Size = New System.Drawing.Size(60, 19)
        Me.txbLbl1.TabIndex = 0
        Me.txbLbl1.TabStop = False
        '
        'tbxPNDBID
        '
        Me.tbxPNDBID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPNDBBindingSource, "PNDBID", True))
        Me.tbxPNDBID.Enabled = False
        Me.tbxPNDBID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.tbxPNDBID.Location = New System.Drawing.Point(1, 0)
        Me.tbxPNDBID.Name = "tbxPNDBID"
        Me.tbxPNDBID.ReadOnly = True
        Me.tbxPNDBID.Size = New System.Drawing.Size(35, 19)
        Me.tbxPNDBID.TabIndex = 24
        Me.tbxPNDBID.TabStop = False
        '
        'frmView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblRecNum)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmView"
        Me.Text = "myPNDB閲覧"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblPNDBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblPNDBTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
    Friend WithEvents mnuSearchGroup As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents mnuAddNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImageView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDataCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSerch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchUndo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFirst As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLast As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblRecNum As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbxPNDBID As System.Windows.Forms.TextBox
    Friend WithEvents txbLbl1 As System.Windows.Forms.TextBox
    Friend WithEvents txb1 As System.Windows.Forms.TextBox

End Class
