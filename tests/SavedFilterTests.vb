''' <summary>機能 > 抽出履歴, from the main window.</summary>
Public Class SavedFilterTests

    ''' <summary>
    ''' Runs the body on the history dialog and closes the dialog only if it is still shown, for
    ''' bodies whose actions already closed it; any following steps meet the windows that come
    ''' after.
    ''' </summary>
    Private Shared Sub History(ByVal w As MainWindow, ByVal body As Action(Of frmSearchFile), ByVal ParamArray after() As Action(Of Form))
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmSearchFile)(Sub(d)
                                            body(d)
                                            If d.Visible Then d.mnuClose.PerformClick()
                                        End Sub))
        steps.AddRange(after)
        w.Click(w.Main.mnuFilterHistory, steps.ToArray())
    End Sub

    <Fact>
    Public Sub SavedFilterIsKeptAppliedAndDeleted()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddRecord(1, "a", tag1:="10000000/")
            w.Db.AddRecord(2, "b")
            w.Start()
            ' Saved filters go to a file named after the data file, data.txt beside it.
            Dim file As String = IO.Path.Combine(w.Db.Folder, "data.txt")
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            Dim usable As Boolean() = Nothing
            History(w, Sub(d)
                           d.txbNewFilterFileName.Text = "仕事だけ"
                           d.mnuSave.PerformClick()
                           ' After the first save, the list, apply and delete controls are
                           ' enabled.
                           usable = {d.lsbFilterFileName.Enabled, d.mnuFilter.Enabled, d.mnuDel.Enabled}
                       End Sub)
            Assert.True(IO.File.Exists(file))
            Assert.Equal({True, True, True}, usable)

            ' A different tag value is selected here, so the list of record 1 checked below comes
            ' from the saved filter.
            w.Main.cbxTagSelect.SelectedValue = "00000001"
            Dim listed As String() = Nothing
            History(w, Sub(d)
                           listed = d.lsbFilterFileName.Items.Cast(Of String)().ToArray()
                           d.lsbFilterFileName.SelectedIndex = 0
                           d.mnuFilter.PerformClick()
                       End Sub)
            Assert.Equal({"仕事だけ"}, listed)
            Assert.Equal({1}, w.Listed())
            Assert.Equal("抽出中", w.Main.lblBunrui.Text)
            ' Applying sets the list label to 抽出中 and myPubFilterHistory to a description of the
            ' condition.
            Assert.Equal("｢タグ｣に｢仕事｣が登録されている", myPubFilterHistory)

            History(w, Sub(d)
                           d.lsbFilterFileName.SelectedIndex = 0
                           d.mnuDel.PerformClick()
                       End Sub)
            ' Deleting the one saved filter removes the file itself.
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub NamelessOrRepeatedNameAndNoChoiceAreRefused()
        Using w As New MainWindow()
            w.Start()
            w.Main.cbxTagSelect.SelectedValue = "00000002"
            ' There are four refusals, in order: saving with no name; then, after saving under A
            ' succeeds silently, saving A again as a repeat; then applying and deleting with
            ' nothing chosen. Each message takes one Answer().
            History(w, Sub(d)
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
