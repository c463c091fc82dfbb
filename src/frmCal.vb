''' <summary>
''' Fits the form around its month calendar with OK and Cancel buttons beneath, centres it on the
''' primary screen when loaded, and closes it on Cancel.
''' </summary>
Public Class frmCal

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ' フォーム設定処理
    Private Sub frmCal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pos As Point
        Dim sh As Integer
        Dim sw As Integer

        'コントロールの配置
        Me.Width = Me.MonthCalendar1.Width + 6
        ' Adds 3-pixel margins around the calendar and buttons.
        Me.Height = Me.MonthCalendar1.Height + Me.btnOK.Height + 9

        pos.X = 3
        pos.Y = 3
        Me.MonthCalendar1.Location = pos

        pos.Y = Me.MonthCalendar1.Height + 6
        Me.btnOK.Location = pos

        ' Cancel shares OK's row and sits 12 pixels to the right of OK.
        pos.X = Me.btnOK.Width + 15
        Me.btnCancel.Location = pos

        ' スクリーンの幅と高さ取得
        sh = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        sw = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        ' フォームの位置を中央に設定
        pos.X = CInt((sw - Me.Width) / 2)
        pos.Y = CInt((sh - Me.Height) / 2)
        Me.Location = pos
    End Sub

End Class
