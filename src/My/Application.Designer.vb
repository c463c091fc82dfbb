Namespace My

    Partial Friend Class MyApplication

        ' 起動時のメイン フォーム。タグマスタ、オプション、置換は既定のインスタンス frmGrid を通して一覧画面に戻る。
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.myPNDBwm.frmGrid
        End Sub

    End Class

End Namespace
