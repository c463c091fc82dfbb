<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotal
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuTotal = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuCut = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txbKekka = New System.Windows.Forms.TextBox
        Me.cmbHouhou = New System.Windows.Forms.ComboBox
        Me.txbKugiriAfter = New System.Windows.Forms.TextBox
        Me.txbKugiriBefor = New System.Windows.Forms.TextBox
        Me.nudGyousuu = New System.Windows.Forms.NumericUpDown
        Me.cmbKoumoku = New System.Windows.Forms.ComboBox
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuTotal)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'mnuTotal
        '
        Me.mnuTotal.Text = "集計"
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
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txbKekka)
        Me.Panel1.Controls.Add(Me.cmbHouhou)
        Me.Panel1.Controls.Add(Me.txbKugiriAfter)
        Me.Panel1.Controls.Add(Me.txbKugiriBefor)
        Me.Panel1.Controls.Add(Me.nudGyousuu)
        Me.Panel1.Controls.Add(Me.cmbKoumoku)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 20)
        Me.Label7.Text = "結果"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 20)
        Me.Label6.Text = "方法"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 20)
        Me.Label5.Text = "区切"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(143, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 20)
        Me.Label4.Text = "後"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(62, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 20)
        Me.Label3.Text = "前"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 22)
        Me.Label2.Text = "行数"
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
        'txbKekka
        '
        Me.txbKekka.Location = New System.Drawing.Point(62, 129)
        Me.txbKekka.Name = "txbKekka"
        Me.txbKekka.ReadOnly = True
        Me.txbKekka.Size = New System.Drawing.Size(150, 21)
        Me.txbKekka.TabIndex = 5
        '
        'cmbHouhou
        '
        Me.cmbHouhou.Items.Add("個数")
        Me.cmbHouhou.Items.Add("合計")
        Me.cmbHouhou.Items.Add("平均")
        Me.cmbHouhou.Items.Add("最大")
        Me.cmbHouhou.Items.Add("最小")
        Me.cmbHouhou.Location = New System.Drawing.Point(62, 101)
        Me.cmbHouhou.Name = "cmbHouhou"
        Me.cmbHouhou.Size = New System.Drawing.Size(100, 22)
        Me.cmbHouhou.TabIndex = 4
        '
        'txbKugiriAfter
        '
        Me.txbKugiriAfter.Location = New System.Drawing.Point(174, 74)
        Me.txbKugiriAfter.MaxLength = 1
        Me.txbKugiriAfter.Name = "txbKugiriAfter"
        Me.txbKugiriAfter.Size = New System.Drawing.Size(38, 21)
        Me.txbKugiriAfter.TabIndex = 3
        '
        'txbKugiriBefor
        '
        Me.txbKugiriBefor.Location = New System.Drawing.Point(90, 74)
        Me.txbKugiriBefor.MaxLength = 1
        Me.txbKugiriBefor.Name = "txbKugiriBefor"
        Me.txbKugiriBefor.Size = New System.Drawing.Size(38, 21)
        Me.txbKugiriBefor.TabIndex = 2
        '
        'nudGyousuu
        '
        Me.nudGyousuu.Location = New System.Drawing.Point(62, 44)
        Me.nudGyousuu.Name = "nudGyousuu"
        Me.nudGyousuu.Size = New System.Drawing.Size(66, 22)
        Me.nudGyousuu.TabIndex = 1
        '
        'cmbKoumoku
        '
        Me.cmbKoumoku.Location = New System.Drawing.Point(62, 16)
        Me.cmbKoumoku.Name = "cmbKoumoku"
        Me.cmbKoumoku.Size = New System.Drawing.Size(150, 22)
        Me.cmbKoumoku.TabIndex = 0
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
        'frmTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmTotal"
        Me.Text = "myPNDB集計"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txbKugiriAfter As System.Windows.Forms.TextBox
    Friend WithEvents txbKugiriBefor As System.Windows.Forms.TextBox
    Friend WithEvents nudGyousuu As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbKoumoku As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbKekka As System.Windows.Forms.TextBox
    Friend WithEvents cmbHouhou As System.Windows.Forms.ComboBox
    Friend WithEvents mnuTotal As System.Windows.Forms.MenuItem
    Friend WithEvents MyPNDBDataSet As myPNDBDataSet
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Private WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
