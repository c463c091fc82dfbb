''' <summary>Saved filters, opened as the main window opens them.</summary>
Public Class SearchFileTests

    Private Shared Sub Open(ByVal body As Action(Of frmSearchFile), ByVal ParamArray after() As Action(Of Form))
        Dim f As New frmSearchFile()
        If myPubFilterHistoryEx = "" Then
            f.txbNewFilterFileName.Enabled = False
            f.mnuSave.Enabled = False
        End If
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmSearchFile)(Sub(d)
                                            body(d)
                                            If d.Visible Then d.mnuClose.PerformClick()
                                        End Sub))
        steps.AddRange(after)
        Run(Sub() f.ShowDialog(), steps.ToArray())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SavedFilterIsKeptAppliedAndDeleted()
        Using db As New DataFile()
            Dim file As String = IO.Path.Combine(db.Folder, "data.txt")
            myPubFilterHistory = "｢文字1｣に｢a｣が含まれる" & vbCrLf & "｢タグ｣が未入力である"
            myPubFilterHistoryEx = "Title1 Like '%a%'" & vbCrLf & "(Tag1 = '' Or Tag1 Is Null)"
            Open(Sub(d)
                     d.txbNewFilterFileName.Text = "未整理"
                     d.mnuSave.PerformClick()
                 End Sub)
            Assert.True(IO.File.Exists(file))

            myPubFilterHistory = ""
            myPubFilterHistoryEx = ""
            Dim listed As String() = Nothing
            Open(Sub(d)
                     listed = d.lsbFilterFileName.Items.Cast(Of String)().ToArray()
                     d.lsbFilterFileName.SelectedIndex = 0
                     d.mnuFilter.PerformClick()
                 End Sub)
            Assert.Equal({"未整理"}, listed)
            Assert.Equal("｢文字1｣に｢a｣が含まれる" & vbCrLf & "｢タグ｣が未入力である", myPubFilterHistory)
            Assert.Equal("Title1 Like '%a%'" & vbCrLf & "(Tag1 = '' Or Tag1 Is Null)", myPubFilterHistoryEx)

            Open(Sub(d)
                     d.lsbFilterFileName.SelectedIndex = 0
                     d.mnuDel.PerformClick()
                 End Sub)
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub NamelessOrRepeatedNameAndNoChoiceAreRefused()
        Using db As New DataFile()
            myPubFilterHistory = "｢タグ｣が未入力である"
            myPubFilterHistoryEx = "(Tag1 = '' Or Tag1 Is Null)"
            Open(Sub(d)
                     d.mnuSave.PerformClick()
                     d.txbNewFilterFileName.Text = "A"
                     d.mnuSave.PerformClick()
                     d.mnuSave.PerformClick()
                     d.mnuFilter.PerformClick()
                     d.mnuDel.PerformClick()
                 End Sub, Answer(), Answer(), Answer(), Answer())
            Assert.Equal({"条件名を入力してください。", "同じ条件名が登録されています。", "抽出条件を選択してください。", "削除する条件を選択してください。"}, Said.ToArray())
        End Using
    End Sub

End Class
