<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewImage
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The picture box does not free the bitmap copy that Load gave it.
        If disposing AndAlso pcbImage.Image IsNot Nothing Then pcbImage.Image.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuZoom = New System.Windows.Forms.MenuItem
        Me.mnuZoomIn = New System.Windows.Forms.MenuItem
        Me.mnuZoomOut = New System.Windows.Forms.MenuItem
        Me.mnuZoomOff = New System.Windows.Forms.MenuItem
        Me.mnuItem = New System.Windows.Forms.MenuItem
        Me.mnuImageExport = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MyPNDBDataSet = New myPNDBwm.myPNDBDataSet
        Me.TblPNDBTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pcbImage = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuZoom)
        Me.mainMenu1.MenuItems.Add(Me.mnuItem)
        '
        'mnuZoom
        '
        Me.mnuZoom.MenuItems.Add(Me.mnuZoomIn)
        Me.mnuZoom.MenuItems.Add(Me.mnuZoomOut)
        Me.mnuZoom.MenuItems.Add(Me.mnuZoomOff)
        Me.mnuZoom.Text = "ズーム"
        '
        'mnuZoomIn
        '
        Me.mnuZoomIn.Text = "拡大"
        '
        'mnuZoomOut
        '
        Me.mnuZoomOut.Text = "縮小"
        '
        'mnuZoomOff
        '
        Me.mnuZoomOff.Text = "等倍"
        '
        'mnuItem
        '
        Me.mnuItem.MenuItems.Add(Me.mnuImageExport)
        Me.mnuItem.MenuItems.Add(Me.MenuItem1)
        Me.mnuItem.MenuItems.Add(Me.mnuClose)
        Me.mnuItem.Text = "メニュー"
        '
        'mnuImageExport
        '
        Me.mnuImageExport.Text = "取出"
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
        'TblPNDBTableAdapter
        '
        Me.TblPNDBTableAdapter.ClearBeforeFill = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.pcbImage)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'pcbImage
        '
        Me.pcbImage.Location = New System.Drawing.Point(0, 0)
        Me.pcbImage.Name = "pcbImage"
        Me.pcbImage.Size = New System.Drawing.Size(114, 94)
        '
        'frmViewImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmViewImage"
        Me.Text = "myPNDB画像"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblPNDBTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblPNDBTableAdapter

    Friend WithEvents mnuZoom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImageExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZoomIn As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZoomOut As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pcbImage As System.Windows.Forms.PictureBox
    Friend WithEvents mnuZoomOff As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
End Class
