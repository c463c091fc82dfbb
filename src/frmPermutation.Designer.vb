<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPermutation
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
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
        Me.components = New System.ComponentModel.Container()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuPermutation = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem()
        Me.mnuCopy = New System.Windows.Forms.MenuItem()
        Me.mnuCut = New System.Windows.Forms.MenuItem()
        Me.mnuPaste = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter()
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet()
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TblTagAfterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbAfterTag = New System.Windows.Forms.ComboBox()
        Me.TblTagBeforBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbBeforTag = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txbAfter = New System.Windows.Forms.TextBox()
        Me.txbBefor = New System.Windows.Forms.TextBox()
        Me.cmbKoumoku = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblKoumoku2 = New System.Windows.Forms.Label()
        Me.lblAddPosition = New System.Windows.Forms.Label()
        Me.cmbAddPosition = New System.Windows.Forms.ComboBox()
        Me.lblKugiriText = New System.Windows.Forms.Label()
        Me.txbKugiriText = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbSyubetu = New System.Windows.Forms.ComboBox()
        Me.lblKoumoku1 = New System.Windows.Forms.Label()
        Me.cmbKoumoku2 = New System.Windows.Forms.ComboBox()
        Me.cmbKoumoku1 = New System.Windows.Forms.ComboBox()
        Me.TblTagTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuPermutation)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'mnuPermutation
        '
        Me.mnuPermutation.Text = "置換"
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
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.cmbAfterTag)
        Me.TabPage1.Controls.Add(Me.cmbBeforTag)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txbAfter)
        Me.TabPage1.Controls.Add(Me.txbBefor)
        Me.TabPage1.Controls.Add(Me.cmbKoumoku)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 245)
        Me.TabPage1.Text = "文字"
        '
        'TblTagAfterBindingSource
        '
        Me.TblTagAfterBindingSource.DataMember = "tblTag"
        Me.TblTagAfterBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'cmbAfterTag
        '
        Me.cmbAfterTag.DataSource = Me.TblTagAfterBindingSource
        Me.cmbAfterTag.DisplayMember = "TagName"
        Me.cmbAfterTag.Location = New System.Drawing.Point(66, 94)
        Me.cmbAfterTag.Name = "cmbAfterTag"
        Me.cmbAfterTag.Size = New System.Drawing.Size(154, 22)
        Me.cmbAfterTag.TabIndex = 5
        Me.cmbAfterTag.ValueMember = "TagID"
        Me.cmbAfterTag.Visible = False
        '
        'TblTagBeforBindingSource
        '
        Me.TblTagBeforBindingSource.DataMember = "tblTag"
        Me.TblTagBeforBindingSource.DataSource = Me.MyPNDBDataSet
        '
        'cmbBeforTag
        '
        Me.cmbBeforTag.DataSource = Me.TblTagBeforBindingSource
        Me.cmbBeforTag.DisplayMember = "TagName"
        Me.cmbBeforTag.Location = New System.Drawing.Point(66, 35)
        Me.cmbBeforTag.Name = "cmbBeforTag"
        Me.cmbBeforTag.Size = New System.Drawing.Size(154, 22)
        Me.cmbBeforTag.TabIndex = 4
        Me.cmbBeforTag.ValueMember = "TagID"
        Me.cmbBeforTag.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 22)
        Me.Label3.Text = "変更後"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 22)
        Me.Label2.Text = "変更前"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 22)
        Me.Label1.Text = "項目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txbAfter
        '
        Me.txbAfter.Location = New System.Drawing.Point(66, 94)
        Me.txbAfter.MaxLength = 200
        Me.txbAfter.Multiline = True
        Me.txbAfter.Name = "txbAfter"
        Me.txbAfter.Size = New System.Drawing.Size(154, 53)
        Me.txbAfter.TabIndex = 3
        '
        'txbBefor
        '
        Me.txbBefor.Location = New System.Drawing.Point(66, 35)
        Me.txbBefor.MaxLength = 200
        Me.txbBefor.Multiline = True
        Me.txbBefor.Name = "txbBefor"
        Me.txbBefor.Size = New System.Drawing.Size(154, 53)
        Me.txbBefor.TabIndex = 2
        '
        'cmbKoumoku
        '
        Me.cmbKoumoku.Location = New System.Drawing.Point(66, 7)
        Me.cmbKoumoku.Name = "cmbKoumoku"
        Me.cmbKoumoku.Size = New System.Drawing.Size(154, 22)
        Me.cmbKoumoku.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.lblKoumoku2)
        Me.TabPage2.Controls.Add(Me.lblAddPosition)
        Me.TabPage2.Controls.Add(Me.cmbAddPosition)
        Me.TabPage2.Controls.Add(Me.lblKugiriText)
        Me.TabPage2.Controls.Add(Me.txbKugiriText)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmbSyubetu)
        Me.TabPage2.Controls.Add(Me.lblKoumoku1)
        Me.TabPage2.Controls.Add(Me.cmbKoumoku2)
        Me.TabPage2.Controls.Add(Me.cmbKoumoku1)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(240, 245)
        Me.TabPage2.Text = "項目"
        '
        'lblKoumoku2
        '
        Me.lblKoumoku2.Location = New System.Drawing.Point(3, 72)
        Me.lblKoumoku2.Name = "lblKoumoku2"
        Me.lblKoumoku2.Size = New System.Drawing.Size(91, 22)
        Me.lblKoumoku2.Text = "項目2"
        Me.lblKoumoku2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAddPosition
        '
        Me.lblAddPosition.Location = New System.Drawing.Point(3, 174)
        Me.lblAddPosition.Name = "lblAddPosition"
        Me.lblAddPosition.Size = New System.Drawing.Size(91, 22)
        Me.lblAddPosition.Text = "追加位置"
        Me.lblAddPosition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbAddPosition
        '
        Me.cmbAddPosition.Location = New System.Drawing.Point(100, 174)
        Me.cmbAddPosition.Name = "cmbAddPosition"
        Me.cmbAddPosition.Size = New System.Drawing.Size(74, 22)
        Me.cmbAddPosition.TabIndex = 5
        '
        'lblKugiriText
        '
        Me.lblKugiriText.Location = New System.Drawing.Point(3, 110)
        Me.lblKugiriText.Name = "lblKugiriText"
        Me.lblKugiriText.Size = New System.Drawing.Size(91, 22)
        Me.lblKugiriText.Text = "区切文字"
        Me.lblKugiriText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txbKugiriText
        '
        Me.txbKugiriText.Location = New System.Drawing.Point(100, 110)
        Me.txbKugiriText.Multiline = True
        Me.txbKugiriText.Name = "txbKugiriText"
        Me.txbKugiriText.Size = New System.Drawing.Size(74, 47)
        Me.txbKugiriText.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 22)
        Me.Label5.Text = "変換種別"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbSyubetu
        '
        Me.cmbSyubetu.Items.Add("入替")
        Me.cmbSyubetu.Items.Add("結合")
        Me.cmbSyubetu.Items.Add("分割")
        Me.cmbSyubetu.Location = New System.Drawing.Point(100, 7)
        Me.cmbSyubetu.Name = "cmbSyubetu"
        Me.cmbSyubetu.Size = New System.Drawing.Size(74, 22)
        Me.cmbSyubetu.TabIndex = 1
        '
        'lblKoumoku1
        '
        Me.lblKoumoku1.Location = New System.Drawing.Point(3, 44)
        Me.lblKoumoku1.Name = "lblKoumoku1"
        Me.lblKoumoku1.Size = New System.Drawing.Size(91, 22)
        Me.lblKoumoku1.Text = "項目1"
        Me.lblKoumoku1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbKoumoku2
        '
        Me.cmbKoumoku2.Location = New System.Drawing.Point(100, 72)
        Me.cmbKoumoku2.Name = "cmbKoumoku2"
        Me.cmbKoumoku2.Size = New System.Drawing.Size(123, 22)
        Me.cmbKoumoku2.TabIndex = 3
        '
        'cmbKoumoku1
        '
        Me.cmbKoumoku1.Location = New System.Drawing.Point(100, 44)
        Me.cmbKoumoku1.Name = "cmbKoumoku1"
        Me.cmbKoumoku1.Size = New System.Drawing.Size(123, 22)
        Me.cmbKoumoku1.TabIndex = 2
        '
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'frmPermutation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmPermutation"
        Me.Text = "myPNDB置換"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuPermutation As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbAfter As System.Windows.Forms.TextBox
    Friend WithEvents txbBefor As System.Windows.Forms.TextBox
    Friend WithEvents cmbKoumoku As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmbKoumoku2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKoumoku1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblKoumoku1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbSyubetu As System.Windows.Forms.ComboBox
    Friend WithEvents txbKugiriText As System.Windows.Forms.TextBox
    Friend WithEvents lblKugiriText As System.Windows.Forms.Label
    Friend WithEvents TblTagBeforBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmbBeforTag As System.Windows.Forms.ComboBox
    Friend WithEvents TblTagTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents TblTagAfterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmbAfterTag As System.Windows.Forms.ComboBox
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents lblAddPosition As System.Windows.Forms.Label
    Friend WithEvents cmbAddPosition As System.Windows.Forms.ComboBox
    Friend WithEvents lblKoumoku2 As System.Windows.Forms.Label
End Class
