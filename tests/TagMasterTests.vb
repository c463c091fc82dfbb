''' <summary>メニュー > タグマスタ and its tag editor, from the main window.</summary>
Public Class TagMasterTests

    ''' <summary>A step for the tag editor: the name typed, then 保存, then 戻る if it is still open.</summary>
    Private Shared Function Named(ByVal name As String) As Action(Of Form)
        ' If 保存 refuses the name, the editor stays visible and 戻る is clicked. 戻る then opens a
        ' question that the test's next step must answer.
        Return [On](Of frmTagEdit)(Sub(d)
                                      d.tbxTagNameEdit.Text = name
                                      d.mnuSave.PerformClick()
                                      If d.Visible Then d.mnuClose.PerformClick()
                                  End Sub)
    End Function

    ''' <summary>
    ''' The grid is closed after body runs, so control returns to the main window, which then
    ''' refreshes its tag combo.
    ''' </summary>
    Private Shared Function Master(ByVal body As Action(Of frmTagGrid)) As Action(Of Form)
        Return [On](Of frmTagGrid)(Sub(d)
                                      body(d)
                                      d.mnuClose.PerformClick()
                                  End Sub)
    End Function

    ''' <summary>
    ''' Each tag is formatted as ID, sort key and name, so the tests can compare whole rows in one
    ''' assertion.
    ''' </summary>
    Private Shared Function Tags(ByVal w As MainWindow) As String()
        Return w.Db.Tags().Cast(Of myPNDBDataSet.tblTagRow)().Select(Function(t) t.TagID & " " & t.TagSortKey & " " & t.TagName).ToArray()
    End Function

    <Fact>
    Public Sub NewTagsTakeTheNextIdAndSortNumberAndARenameIsSaved()
        Using w As New MainWindow()
            w.Start()
            ' Dialogs are handed to steps in the order they open. Master takes the grid, the two
            ' new tags take the first two Named steps, and the edit takes the third.
            w.Click(w.Main.mnuTagMaster,
                    Master(Sub(d)
                               d.mnuAddNew.PerformClick()
                               d.mnuAddNew.PerformClick()
                               ' Position 0 turns out to be 仕事, the first tag added, so the grid
                               ' lists neither built-in tag.
                               d.TblTagBindingSource.Position = 0
                               d.mnuEdit.PerformClick()
                           End Sub),
                    Named("仕事"), Named("趣味"), Named("仕事2"))
            ' New IDs count up from 10000000 and sort keys go up in steps of 10. The built-in tags
            ' keep the sort keys -2 and -1, so they come first.
            Assert.Equal({"00000001 -2 すべて", "00000002 -1 未入力", "10000000 10 仕事2", "10000001 20 趣味"}, Tags(w))
            Assert.Equal({"すべて", "未入力", "仕事2", "趣味"}, w.Main.cbxTagSelect.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("TagName"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrUsedNameIsRefusedAndLeavingAsksFirst()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Start()
            w.Click(w.Main.mnuTagMaster,
                    Master(Sub(d)
                               ' The empty name is refused, and 戻る then asks whether to leave
                               ' without saving, which Yes confirms. The second add is refused in
                               ' the same way because its name is already used.
                               d.mnuAddNew.PerformClick()
                               d.mnuAddNew.PerformClick()
                           End Sub),
                    Named(""), Answer(), Answer(DialogResult.Yes),
                    Named("仕事"), Answer(), Answer(DialogResult.Yes))
            Assert.Equal({"タグ名を入力してください。", "変更した内容は保存されませんが、この画面を閉じてもよろしいですか？", _
                          "同じタグ名が登録されているため保存できません。", "変更した内容は保存されませんが、この画面を閉じてもよろしいですか？"}, Said.ToArray())
            ' Three tags means the two built-in tags plus 仕事, so neither refused add was stored.
            Assert.Equal(3, Tags(w).Length)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAUsedTagTakesItFromTheRecordsAndTheList()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000000/10000001/")
            w.Db.AddRecord(2, "b", tag1:="10000001/")
            w.Start()
            ' The main combo is set to the tag that is about to be deleted.
            w.Main.cbxTagSelect.SelectedValue = "10000001"
            w.Click(w.Main.mnuTagMaster,
                    Master(Sub(d)
                               ' Position 1 is 趣味, the second of the two tags the grid lists.
                               d.TblTagBindingSource.Position = 1
                               d.mnuDel.PerformClick()
                           End Sub),
                    Answer(DialogResult.Yes))
            Assert.Equal("選択したタグが登録されているデータが存在します。登録を解除しますか？", Said(0))
            Assert.Equal(3, Tags(w).Length)
            ' The deleted ID is removed from every record: "10000000/10000001/" becomes
            ' "10000000/", and "10000001/" becomes "".
            Assert.Equal({"10000000/", ""}, w.Db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().OrderBy(Function(r) r.PNDBID).Select(Function(r) r.Tag1).ToArray())
            ' Because the selected tag is gone, the combo falls back to すべて and every record is
            ' listed again.
            Assert.Equal("00000001", w.Main.cbxTagSelect.SelectedValue)
            Assert.Equal({1, 2}, w.Listed())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAllOnlyWhenNoRecordUsesATag()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000001/")
            w.Start()
            ' The first box is a confirmation answered Yes; the second refuses because record 1
            ' still uses 趣味.
            w.Click(w.Main.mnuTagMaster, Master(Sub(d) d.mnuDelAll.PerformClick()), Answer(DialogResult.Yes), Answer())
            Assert.Equal("タグが使用されているためすべて削除はできません。", Said(1))
            Assert.Equal(4, Tags(w).Length)

            ' This deletes record 1, the only record, so no record uses a tag any more.
            w.Click(w.Main.mnuDel, Answer(DialogResult.Yes))
            w.Click(w.Main.mnuTagMaster, Master(Sub(d) d.mnuDelAll.PerformClick()), Answer(DialogResult.Yes))
            ' Delete all removes only the user tags; the two built-in tags remain.
            Assert.Equal({"00000001 -2 すべて", "00000002 -1 未入力"}, Tags(w))
        End Using
    End Sub

End Class
