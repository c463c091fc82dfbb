<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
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
        Me.mnuFilter = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuCut = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnFilterDel = New System.Windows.Forms.Button
        Me.lsbFilterHistory = New System.Windows.Forms.ListBox
        Me.chkFilterClear = New System.Windows.Forms.CheckBox
        Me.txbDateTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txbDateFrom = New System.Windows.Forms.TextBox
        Me.cmbTag = New System.Windows.Forms.ComboBox
        Me.TblTagBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.txbWord = New System.Windows.Forms.TextBox
        Me.cmbKoumoku = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TblTagTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuFilter)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'mnuFilter
        '
        Me.mnuFilter.Text = "抽出"
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.mnuSelectAll)
        Me.MenuItem1.MenuItems.Add(Me.mnuCopy)
        Me.MenuItem1.MenuItems.Add(Me.mnuCut)
        Me.MenuItem1.MenuItems.Add(Me.mnuPaste)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.mnuClose)
        Me.MenuItem1.Text = "メニュー"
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
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "戻る"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnFilterDel)
        Me.Panel1.Controls.Add(Me.lsbFilterHistory)
        Me.Panel1.Controls.Add(Me.chkFilterClear)
        Me.Panel1.Controls.Add(Me.txbDateTo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txbDateFrom)
        Me.Panel1.Controls.Add(Me.cmbTag)
        Me.Panel1.Controls.Add(Me.txbWord)
        Me.Panel1.Controls.Add(Me.cmbKoumoku)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'btnFilterDel
        '
        Me.btnFilterDel.Location = New System.Drawing.Point(152, 226)
        Me.btnFilterDel.Name = "btnFilterDel"
        Me.btnFilterDel.Size = New System.Drawing.Size(60, 22)
        Me.btnFilterDel.TabIndex = 8
        Me.btnFilterDel.Text = "削除"
        '
        'lsbFilterHistory
        '
        Me.lsbFilterHistory.Location = New System.Drawing.Point(62, 102)
        Me.lsbFilterHistory.Name = "lsbFilterHistory"
        Me.lsbFilterHistory.Size = New System.Drawing.Size(150, 114)
        Me.lsbFilterHistory.TabIndex = 7
        '
        'chkFilterClear
        '
        Me.chkFilterClear.Location = New System.Drawing.Point(62, 72)
        Me.chkFilterClear.Name = "chkFilterClear"
        Me.chkFilterClear.Size = New System.Drawing.Size(150, 20)
        Me.chkFilterClear.TabIndex = 6
        Me.chkFilterClear.Text = "条件をクリアして抽出"
        '
        'txbDateTo
        '
        Me.txbDateTo.Location = New System.Drawing.Point(144, 44)
        Me.txbDateTo.Name = "txbDateTo"
        Me.txbDateTo.Size = New System.Drawing.Size(68, 21)
        Me.txbDateTo.TabIndex = 5
        Me.txbDateTo.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(130, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 20)
        Me.Label3.Text = "～"
        Me.Label3.Visible = False
        '
        'txbDateFrom
        '
        Me.txbDateFrom.Location = New System.Drawing.Point(62, 44)
        Me.txbDateFrom.Name = "txbDateFrom"
        Me.txbDateFrom.Size = New System.Drawing.Size(68, 21)
        Me.txbDateFrom.TabIndex = 4
        Me.txbDateFrom.Visible = False
        '
        'cmbTag
        '
        Me.cmbTag.DataSource = Me.TblTagBindingSource
        Me.cmbTag.DisplayMember = "TagName"
        Me.cmbTag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTag.Location = New System.Drawing.Point(62, 44)
        Me.cmbTag.Name = "cmbTag"
        Me.cmbTag.Size = New System.Drawing.Size(150, 22)
        Me.cmbTag.TabIndex = 3
        Me.cmbTag.ValueMember = "TagID"
        Me.cmbTag.Visible = False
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
        'txbWord
        '
        Me.txbWord.Location = New System.Drawing.Point(62, 44)
        Me.txbWord.Name = "txbWord"
        Me.txbWord.Size = New System.Drawing.Size(150, 21)
        Me.txbWord.TabIndex = 2
        '
        'cmbKoumoku
        '
        Me.cmbKoumoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKoumoku.Location = New System.Drawing.Point(62, 16)
        Me.cmbKoumoku.Name = "cmbKoumoku"
        Me.cmbKoumoku.Size = New System.Drawing.Size(150, 22)
        Me.cmbKoumoku.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 20)
        Me.Label4.Text = "抽出中"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 20)
        Me.Label2.Text = "条件"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 22)
        Me.Label1.Text = "項目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmSearch"
        Me.Text = "myPNDB抽出"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuFilter As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterDel As System.Windows.Forms.Button
    Friend WithEvents lsbFilterHistory As System.Windows.Forms.ListBox
    Friend WithEvents chkFilterClear As System.Windows.Forms.CheckBox
    Friend WithEvents txbDateTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbDateFrom As System.Windows.Forms.TextBox
    Friend WithEvents cmbTag As System.Windows.Forms.ComboBox
    Friend WithEvents TblTagBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents txbWord As System.Windows.Forms.TextBox
    Friend WithEvents cmbKoumoku As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TblTagTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
