<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit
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
        Me.TblPNDBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPNDBDataSet = New myPNDBDataSet
        Me.TblPNDBTableAdapter = New myPNDBDataSetTableAdapters.tblPNDBTableAdapter
        Me.TblTagTableAdapter = New myPNDBDataSetTableAdapters.tblTagTableAdapter
        Me.TblOptionTableAdapter = New myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.lblDateTime1 = New System.Windows.Forms.Label
        Me.tbxDateTime1 = New System.Windows.Forms.TextBox
        Me.btnCal1 = New System.Windows.Forms.Button
        Me.lblDateTime2 = New System.Windows.Forms.Label
        Me.tbxDateTime2 = New System.Windows.Forms.TextBox
        Me.btnCal2 = New System.Windows.Forms.Button
        Me.lblDateTime3 = New System.Windows.Forms.Label
        Me.tbxDateTime3 = New System.Windows.Forms.TextBox
        Me.btnCal3 = New System.Windows.Forms.Button
        Me.lblTitle1 = New System.Windows.Forms.Label
        Me.tbxTitle1 = New System.Windows.Forms.TextBox
        Me.lblTitle2 = New System.Windows.Forms.Label
        Me.tbxTitle2 = New System.Windows.Forms.TextBox
        Me.lblTitle3 = New System.Windows.Forms.Label
        Me.tbxTitle3 = New System.Windows.Forms.TextBox
        Me.lblTitle4 = New System.Windows.Forms.Label
        Me.tbxTitle4 = New System.Windows.Forms.TextBox
        Me.lblTitle5 = New System.Windows.Forms.Label
        Me.tbxTitle5 = New System.Windows.Forms.TextBox
        Me.lblTitle6 = New System.Windows.Forms.Label
        Me.tbxTitle6 = New System.Windows.Forms.TextBox
        Me.lblTitle7 = New System.Windows.Forms.Label
        Me.tbxTitle7 = New System.Windows.Forms.TextBox
        Me.lblTitle8 = New System.Windows.Forms.Label
        Me.tbxTitle8 = New System.Windows.Forms.TextBox
        Me.lblNote1 = New System.Windows.Forms.Label
        Me.tbxNote1 = New System.Windows.Forms.TextBox
        Me.lblTag = New System.Windows.Forms.Label
        Me.tbxTag = New System.Windows.Forms.TextBox
        Me.btnTag = New System.Windows.Forms.Button
        Me.lblPicture = New System.Windows.Forms.Label
        Me.pcbPicture = New System.Windows.Forms.PictureBox
        Me.btnPicture = New System.Windows.Forms.Button
        Me.tbxPNDBID = New System.Windows.Forms.TextBox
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
        'TblTagTableAdapter
        '
        Me.TblTagTableAdapter.ClearBeforeFill = True
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'lblDateTime1
        '
        Me.lblDateTime1.Location = New System.Drawing.Point(3, 3)
        Me.lblDateTime1.Name = "lblDateTime1"
        Me.lblDateTime1.Size = New System.Drawing.Size(60, 21)
        Me.lblDateTime1.Text = "日時1"
        '
        'tbxDateTime1
        '
        Me.tbxDateTime1.Location = New System.Drawing.Point(64, 3)
        Me.tbxDateTime1.Name = "tbxDateTime1"
        Me.tbxDateTime1.Size = New System.Drawing.Size(120, 21)
        Me.tbxDateTime1.TabIndex = 0
        '
        'btnCal1
        '
        Me.btnCal1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.btnCal1.Location = New System.Drawing.Point(188, 3)
        Me.btnCal1.Name = "btnCal1"
        Me.btnCal1.Size = New System.Drawing.Size(30, 21)
        Me.btnCal1.TabIndex = 1
        Me.btnCal1.Text = "..."
        '
        'lblDateTime2
        '
        Me.lblDateTime2.Location = New System.Drawing.Point(3, 27)
        Me.lblDateTime2.Name = "lblDateTime2"
        Me.lblDateTime2.Size = New System.Drawing.Size(60, 21)
        Me.lblDateTime2.Text = "日時2"
        '
        'tbxDateTime2
        '
        Me.tbxDateTime2.Location = New System.Drawing.Point(64, 27)
        Me.tbxDateTime2.Name = "tbxDateTime2"
        Me.tbxDateTime2.Size = New System.Drawing.Size(120, 21)
        Me.tbxDateTime2.TabIndex = 2
        '
        'btnCal2
        '
        Me.btnCal2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.btnCal2.Location = New System.Drawing.Point(188, 27)
        Me.btnCal2.Name = "btnCal2"
        Me.btnCal2.Size = New System.Drawing.Size(30, 21)
        Me.btnCal2.TabIndex = 3
        Me.btnCal2.Text = "..."
        '
        'lblDateTime3
        '
        Me.lblDateTime3.Location = New System.Drawing.Point(3, 51)
        Me.lblDateTime3.Name = "lblDateTime3"
        Me.lblDateTime3.Size = New System.Drawing.Size(60, 21)
        Me.lblDateTime3.Text = "日時3"
        '
        'tbxDateTime3
        '
        Me.tbxDateTime3.Location = New System.Drawing.Point(64, 51)
        Me.tbxDateTime3.Name = "tbxDateTime3"
        Me.tbxDateTime3.Size = New System.Drawing.Size(120, 21)
        Me.tbxDateTime3.TabIndex = 4
        '
        'btnCal3
        '
        Me.btnCal3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.btnCal3.Location = New System.Drawing.Point(188, 51)
        Me.btnCal3.Name = "btnCal3"
        Me.btnCal3.Size = New System.Drawing.Size(30, 21)
        Me.btnCal3.TabIndex = 5
        Me.btnCal3.Text = "..."
        '
        'lblTitle1
        '
        Me.lblTitle1.Location = New System.Drawing.Point(3, 75)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle1.Text = "文字1"
        '
        'tbxTitle1
        '
        Me.tbxTitle1.MaxLength = 200
        Me.tbxTitle1.Location = New System.Drawing.Point(64, 75)
        Me.tbxTitle1.Name = "tbxTitle1"
        Me.tbxTitle1.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle1.TabIndex = 6
        '
        'lblTitle2
        '
        Me.lblTitle2.Location = New System.Drawing.Point(3, 99)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle2.Text = "文字2"
        '
        'tbxTitle2
        '
        Me.tbxTitle2.MaxLength = 200
        Me.tbxTitle2.Location = New System.Drawing.Point(64, 99)
        Me.tbxTitle2.Name = "tbxTitle2"
        Me.tbxTitle2.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle2.TabIndex = 7
        '
        'lblTitle3
        '
        Me.lblTitle3.Location = New System.Drawing.Point(3, 123)
        Me.lblTitle3.Name = "lblTitle3"
        Me.lblTitle3.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle3.Text = "文字3"
        '
        'tbxTitle3
        '
        Me.tbxTitle3.MaxLength = 200
        Me.tbxTitle3.Location = New System.Drawing.Point(64, 123)
        Me.tbxTitle3.Name = "tbxTitle3"
        Me.tbxTitle3.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle3.TabIndex = 8
        '
        'lblTitle4
        '
        Me.lblTitle4.Location = New System.Drawing.Point(3, 147)
        Me.lblTitle4.Name = "lblTitle4"
        Me.lblTitle4.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle4.Text = "文字4"
        '
        'tbxTitle4
        '
        Me.tbxTitle4.MaxLength = 200
        Me.tbxTitle4.Location = New System.Drawing.Point(64, 147)
        Me.tbxTitle4.Name = "tbxTitle4"
        Me.tbxTitle4.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle4.TabIndex = 9
        '
        'lblTitle5
        '
        Me.lblTitle5.Location = New System.Drawing.Point(3, 171)
        Me.lblTitle5.Name = "lblTitle5"
        Me.lblTitle5.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle5.Text = "文字5"
        '
        'tbxTitle5
        '
        Me.tbxTitle5.MaxLength = 200
        Me.tbxTitle5.Location = New System.Drawing.Point(64, 171)
        Me.tbxTitle5.Name = "tbxTitle5"
        Me.tbxTitle5.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle5.TabIndex = 10
        '
        'lblTitle6
        '
        Me.lblTitle6.Location = New System.Drawing.Point(3, 195)
        Me.lblTitle6.Name = "lblTitle6"
        Me.lblTitle6.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle6.Text = "文字6"
        '
        'tbxTitle6
        '
        Me.tbxTitle6.MaxLength = 200
        Me.tbxTitle6.Location = New System.Drawing.Point(64, 195)
        Me.tbxTitle6.Name = "tbxTitle6"
        Me.tbxTitle6.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle6.TabIndex = 11
        '
        'lblTitle7
        '
        Me.lblTitle7.Location = New System.Drawing.Point(3, 219)
        Me.lblTitle7.Name = "lblTitle7"
        Me.lblTitle7.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle7.Text = "文字7"
        '
        'tbxTitle7
        '
        Me.tbxTitle7.MaxLength = 200
        Me.tbxTitle7.Location = New System.Drawing.Point(64, 219)
        Me.tbxTitle7.Name = "tbxTitle7"
        Me.tbxTitle7.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle7.TabIndex = 12
        '
        'lblTitle8
        '
        Me.lblTitle8.Location = New System.Drawing.Point(3, 243)
        Me.lblTitle8.Name = "lblTitle8"
        Me.lblTitle8.Size = New System.Drawing.Size(60, 21)
        Me.lblTitle8.Text = "文字8"
        '
        'tbxTitle8
        '
        Me.tbxTitle8.MaxLength = 200
        Me.tbxTitle8.Location = New System.Drawing.Point(64, 243)
        Me.tbxTitle8.Name = "tbxTitle8"
        Me.tbxTitle8.Size = New System.Drawing.Size(154, 21)
        Me.tbxTitle8.TabIndex = 13
        '
        'lblNote1
        '
        Me.lblNote1.Location = New System.Drawing.Point(3, 267)
        Me.lblNote1.Name = "lblNote1"
        Me.lblNote1.Size = New System.Drawing.Size(60, 21)
        Me.lblNote1.Text = "メモ"
        '
        'tbxNote1
        '
        Me.tbxNote1.Multiline = True
        Me.tbxNote1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxNote1.Location = New System.Drawing.Point(64, 267)
        Me.tbxNote1.Name = "tbxNote1"
        Me.tbxNote1.Size = New System.Drawing.Size(154, 80)
        Me.tbxNote1.TabIndex = 14
        '
        'lblTag
        '
        Me.lblTag.Location = New System.Drawing.Point(3, 350)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(60, 21)
        Me.lblTag.Text = "タグ"
        '
        'tbxTag
        '
        Me.tbxTag.ReadOnly = True
        Me.tbxTag.Location = New System.Drawing.Point(64, 350)
        Me.tbxTag.Name = "tbxTag"
        Me.tbxTag.Size = New System.Drawing.Size(120, 21)
        Me.tbxTag.TabIndex = 15
        '
        'btnTag
        '
        Me.btnTag.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.btnTag.Location = New System.Drawing.Point(188, 350)
        Me.btnTag.Name = "btnTag"
        Me.btnTag.Size = New System.Drawing.Size(30, 21)
        Me.btnTag.TabIndex = 16
        Me.btnTag.Text = "..."
        '
        'lblPicture
        '
        Me.lblPicture.Location = New System.Drawing.Point(3, 374)
        Me.lblPicture.Name = "lblPicture"
        Me.lblPicture.Size = New System.Drawing.Size(60, 21)
        Me.lblPicture.Text = "画像"
        '
        'pcbPicture
        '
        Me.pcbPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbPicture.Location = New System.Drawing.Point(64, 374)
        Me.pcbPicture.Name = "pcbPicture"
        Me.pcbPicture.Size = New System.Drawing.Size(80, 60)
        Me.pcbPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnPicture
        '
        Me.btnPicture.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.btnPicture.Location = New System.Drawing.Point(188, 374)
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Size = New System.Drawing.Size(30, 21)
        Me.btnPicture.TabIndex = 17
        Me.btnPicture.Text = "..."
        '
        'tbxPNDBID
        '
        Me.tbxPNDBID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPNDBBindingSource, "PNDBID", True))
        Me.tbxPNDBID.Enabled = False
        Me.tbxPNDBID.Location = New System.Drawing.Point(196, 0)
        Me.tbxPNDBID.Name = "tbxPNDBID"
        Me.tbxPNDBID.ReadOnly = True
        Me.tbxPNDBID.Size = New System.Drawing.Size(22, 21)
        Me.tbxPNDBID.TabIndex = 24
        Me.tbxPNDBID.TabStop = False
        Me.tbxPNDBID.Visible = False
        '
        'frmEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.lblDateTime1)
        Me.Controls.Add(Me.tbxDateTime1)
        Me.Controls.Add(Me.btnCal1)
        Me.Controls.Add(Me.lblDateTime2)
        Me.Controls.Add(Me.tbxDateTime2)
        Me.Controls.Add(Me.btnCal2)
        Me.Controls.Add(Me.lblDateTime3)
        Me.Controls.Add(Me.tbxDateTime3)
        Me.Controls.Add(Me.btnCal3)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.tbxTitle1)
        Me.Controls.Add(Me.lblTitle2)
        Me.Controls.Add(Me.tbxTitle2)
        Me.Controls.Add(Me.lblTitle3)
        Me.Controls.Add(Me.tbxTitle3)
        Me.Controls.Add(Me.lblTitle4)
        Me.Controls.Add(Me.tbxTitle4)
        Me.Controls.Add(Me.lblTitle5)
        Me.Controls.Add(Me.tbxTitle5)
        Me.Controls.Add(Me.lblTitle6)
        Me.Controls.Add(Me.tbxTitle6)
        Me.Controls.Add(Me.lblTitle7)
        Me.Controls.Add(Me.tbxTitle7)
        Me.Controls.Add(Me.lblTitle8)
        Me.Controls.Add(Me.tbxTitle8)
        Me.Controls.Add(Me.lblNote1)
        Me.Controls.Add(Me.tbxNote1)
        Me.Controls.Add(Me.lblTag)
        Me.Controls.Add(Me.tbxTag)
        Me.Controls.Add(Me.btnTag)
        Me.Controls.Add(Me.lblPicture)
        Me.Controls.Add(Me.pcbPicture)
        Me.Controls.Add(Me.btnPicture)
        Me.Controls.Add(Me.tbxPNDBID)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmEdit"
        Me.Text = "myPNDB編集"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyPNDBDataSet As myPNDBDataSet
    Friend WithEvents TblPNDBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblPNDBTableAdapter As myPNDBDataSetTableAdapters.tblPNDBTableAdapter
    Friend WithEvents TblTagTableAdapter As myPNDBDataSetTableAdapters.tblTagTableAdapter
    Friend WithEvents TblOptionTableAdapter As myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents lblDateTime1 As System.Windows.Forms.Label
    Friend WithEvents tbxDateTime1 As System.Windows.Forms.TextBox
    Friend WithEvents btnCal1 As System.Windows.Forms.Button
    Friend WithEvents lblDateTime2 As System.Windows.Forms.Label
    Friend WithEvents tbxDateTime2 As System.Windows.Forms.TextBox
    Friend WithEvents btnCal2 As System.Windows.Forms.Button
    Friend WithEvents lblDateTime3 As System.Windows.Forms.Label
    Friend WithEvents tbxDateTime3 As System.Windows.Forms.TextBox
    Friend WithEvents btnCal3 As System.Windows.Forms.Button
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle2 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle3 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle4 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle5 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle6 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle6 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle7 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle7 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle8 As System.Windows.Forms.Label
    Friend WithEvents tbxTitle8 As System.Windows.Forms.TextBox
    Friend WithEvents lblNote1 As System.Windows.Forms.Label
    Friend WithEvents tbxNote1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents tbxTag As System.Windows.Forms.TextBox
    Friend WithEvents btnTag As System.Windows.Forms.Button
    Friend WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents pcbPicture As System.Windows.Forms.PictureBox
    Friend WithEvents btnPicture As System.Windows.Forms.Button
    Friend WithEvents tbxPNDBID As System.Windows.Forms.TextBox
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
