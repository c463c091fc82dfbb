<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchFile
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFilter = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txbNewFilterFileName = New System.Windows.Forms.TextBox
        Me.lblFilterFileName = New System.Windows.Forms.Label
        Me.lsbFilterFileName = New System.Windows.Forms.ListBox
        Me.lblNewFilterFileName = New System.Windows.Forms.Label
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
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
        Me.MenuItem1.MenuItems.Add(Me.mnuSave)
        Me.MenuItem1.MenuItems.Add(Me.mnuDel)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.mnuClose)
        Me.MenuItem1.Text = "メニュー"
        '
        'mnuSave
        '
        Me.mnuSave.Text = "登録"
        '
        'mnuDel
        '
        Me.mnuDel.Text = "削除"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Text = "戻る"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.txbNewFilterFileName)
        Me.Panel1.Controls.Add(Me.lblFilterFileName)
        Me.Panel1.Controls.Add(Me.lsbFilterFileName)
        Me.Panel1.Controls.Add(Me.lblNewFilterFileName)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'txbNewFilterFileName
        '
        Me.txbNewFilterFileName.Location = New System.Drawing.Point(82, 16)
        Me.txbNewFilterFileName.Name = "txbNewFilterFileName"
        Me.txbNewFilterFileName.Size = New System.Drawing.Size(139, 21)
        Me.txbNewFilterFileName.TabIndex = 0
        '
        'lblFilterFileName
        '
        Me.lblFilterFileName.Location = New System.Drawing.Point(3, 50)
        Me.lblFilterFileName.Name = "lblFilterFileName"
        Me.lblFilterFileName.Size = New System.Drawing.Size(73, 22)
        Me.lblFilterFileName.Text = "抽出条件"
        Me.lblFilterFileName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsbFilterFileName
        '
        Me.lsbFilterFileName.Location = New System.Drawing.Point(82, 50)
        Me.lsbFilterFileName.Name = "lsbFilterFileName"
        Me.lsbFilterFileName.Size = New System.Drawing.Size(139, 198)
        Me.lsbFilterFileName.TabIndex = 1
        '
        'lblNewFilterFileName
        '
        Me.lblNewFilterFileName.Location = New System.Drawing.Point(3, 16)
        Me.lblNewFilterFileName.Name = "lblNewFilterFileName"
        Me.lblNewFilterFileName.Size = New System.Drawing.Size(73, 20)
        Me.lblNewFilterFileName.Text = "条件名"
        Me.lblNewFilterFileName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MyPNDBDataSet
        '
        Me.MyPNDBDataSet.DataSetName = "myPNDBDataSet"
        Me.MyPNDBDataSet.Prefix = ""
        Me.MyPNDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblOptionTableAdapter
        '
        Me.TblOptionTableAdapter.ClearBeforeFill = True
        '
        'frmSearchFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmSearchFile"
        Me.Text = "myPNDB抽出履歴"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFilter As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txbNewFilterFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblFilterFileName As System.Windows.Forms.Label
    Friend WithEvents lsbFilterFileName As System.Windows.Forms.ListBox
    Friend WithEvents lblNewFilterFileName As System.Windows.Forms.Label
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
