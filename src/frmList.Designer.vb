<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.btnNyuuryoku = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.MyPNDBDataSet = New myPNDBDataSet
        Me.TblOptionTableAdapter = New myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(3, 3)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(159, 170)
        Me.ListBox1.TabIndex = 0
        '
        'btnNyuuryoku
        '
        Me.btnNyuuryoku.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNyuuryoku.Location = New System.Drawing.Point(164, 3)
        Me.btnNyuuryoku.Name = "btnNyuuryoku"
        Me.btnNyuuryoku.Size = New System.Drawing.Size(43, 25)
        Me.btnNyuuryoku.TabIndex = 1
        Me.btnNyuuryoku.Text = "入力"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(164, 34)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(44, 27)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "戻る"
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
        'frmList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(210, 180)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnNyuuryoku)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(52, 52)
        Me.Name = "frmList"
        Me.Text = "リスト"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnNyuuryoku As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents MyPNDBDataSet As myPNDBwm.myPNDBDataSet
    Friend WithEvents TblOptionTableAdapter As myPNDBwm.myPNDBDataSetTableAdapters.tblOptionTableAdapter
End Class
