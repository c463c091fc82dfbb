''' <summary>機能 > 抽出 and the viewer's 抽出, from the main window.</summary>
Public Class ExtractTests

    ''' <summary>Adds one condition through 機能 > 抽出: the field, what fill enters, then 抽出.</summary>
    Private Shared Sub Extract(ByVal w As MainWindow, ByVal field As String, ByVal fill As Action(Of frmSearch), ByVal ParamArray after() As Action(Of Form))
        ' The 抽出 step comes first, followed by any steps for dialogs it opens, such as answers to
        ' messages.
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmSearch)(Sub(d)
                                        ' The field is chosen before fill runs, because fill sets
                                        ' field-specific controls such as the date boxes or the
                                        ' tag list.
                                        d.cmbKoumoku.SelectedItem = field
                                        fill(d)
                                        d.mnuFilter.PerformClick()
                                        ' If 抽出 was refused, the dialog is still open and is
                                        ' closed here.
                                        If d.Visible Then d.mnuClose.PerformClick()
                                    End Sub))
        steps.AddRange(after)
        w.Click(w.Main.mnuSearch, steps.ToArray())
    End Sub

    Private Shared Function Conditions(ByVal w As MainWindow) As String()
        Dim shown As String() = Nothing
        ' Opens 抽出 only to read the condition list, then closes it without adding anything.
        w.Click(w.Main.mnuSearch, [On](Of frmSearch)(Sub(d)
                                                         shown = d.lsbFilterHistory.Items.Cast(Of String)().ToArray()
                                                         d.mnuClose.PerformClick()
                                                     End Sub))
        Return shown
    End Function

    <Fact>
    Public Sub WordIsAddedToTheTagConditionAndTheListNarrows()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            ' The apostrophe in both the title and the search word checks that a quote in the text
            ' does not break the search; record 3 has the same title but no tag.
            w.Db.AddRecord(1, "O'Neil's apple", tag1:="10000000/")
            w.Db.AddRecord(2, "grape", tag1:="10000000/")
            w.Db.AddRecord(3, "O'Neil's apple")
            w.Start()
            ' A tag chosen on the main window becomes the first condition, as the condition list
            ' below shows.
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            Extract(w, "文字1", Sub(d) d.txbWord.Text = "O'Neil")
            Assert.Equal({1}, w.Listed())
            Assert.Equal("抽出中", w.Main.lblBunrui.Text)
            Assert.Equal({"｢タグ｣に｢仕事｣が登録されている", "｢文字1｣に｢O'Neil｣が含まれる"}, Conditions(w))
        End Using
    End Sub

    <Fact>
    Public Sub MemoWordNarrowsTheListAndTheTotals()
        Using w As New MainWindow()
            ' Titles 1, 2 and 4 are distinct powers of two, so any total reveals which records
            ' were counted.
            w.Db.AddRecord(1, "1", "赤い花")
            w.Db.AddRecord(2, "2", "緑の葉")
            w.Db.AddRecord(3, "4", "白い花" & vbCrLf & "二行目")
            w.Start()
            ' Records 1 and 3 contain 花, record 3 only on the first line of a two-line memo, so
            ' the 文字1 total is 1 + 4 = 5.
            Extract(w, "メモ", Sub(d) d.txbWord.Text = "花")
            Assert.Equal({1, 3}, w.Listed())
            Assert.Equal("｢メモ｣に｢花｣が含まれる", myPubFilterHistory)
            Assert.Equal({"5"}, TotalTests.Total(w, "文字1", {"合計"}).ToArray())
            ' The new word is added to the existing condition, and no memo holds both words.
            Extract(w, "メモ", Sub(d) d.txbWord.Text = "実")
            Assert.Empty(w.Listed())
        End Using
    End Sub

    <Fact>
    Public Sub ConditionsAreReplacedOrDeleted()
        Using w As New MainWindow()
            w.Db.AddTag("10000003", 10, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000003/")
            w.Db.AddRecord(2, "b")
            w.Db.AddRecord(3, "ab")
            w.Start()
            Extract(w, "文字1", Sub(d) d.txbWord.Text = "a")
            ' Both conditions are kept, so only "ab" (record 3) matches.
            Extract(w, "文字1", Sub(d) d.txbWord.Text = "b")
            Assert.Equal({3}, w.Listed())
            w.Click(w.Main.mnuSearch, [On](Of frmSearch)(Sub(d)
                                                             d.lsbFilterHistory.SelectedIndex = 0
                                                             ' Deleting entry 0, the "a" condition, leaves only
                                                             ' "b", which records 2 and 3 both match.
                                                             d.btnFilterDel.PerformClick()
                                                             d.mnuClose.PerformClick()
                                                         End Sub))
            Assert.Equal({2, 3}, w.Listed())
            Dim tags As String() = Nothing
            Extract(w, "タグ", Sub(d)
                                 tags = d.cmbTag.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("TagName"))).ToArray()
                                 d.cmbTag.SelectedValue = "10000003"
                                 ' chkFilterClear drops the earlier conditions before the tag
                                 ' condition is added; the tag list offers 未入力 first, then the
                                 ' tags.
                                 d.chkFilterClear.Checked = True
                             End Sub)
            Assert.Equal({"未入力", "趣味"}, tags)
            Assert.Equal({1}, w.Listed())
            Assert.Equal({"｢タグ｣に｢趣味｣が登録されている"}, Conditions(w))
        End Using
    End Sub

    <Fact>
    Public Sub TagListLeftAsShownFiltersByTheTagItShows()
        Using w As New MainWindow()
            w.Db.AddTag("10000003", 10, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000003/")
            w.Db.AddRecord(2, "b")
            w.Start()
            ' Left as shown, the tag list sits on 未入力, so the condition becomes "no tag", which
            ' matches only record 2.
            Extract(w, "タグ", Sub(d) Exit Sub)
            Assert.Equal({2}, w.Listed())
            Assert.Equal({"｢タグ｣が未入力である"}, Conditions(w))
        End Using
    End Sub

    <Fact>
    Public Sub DateRangeTakesTheWholeLastDayInTheListAndInTotals()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "1", dateTime1:=#1/31/2024 11:00:00 PM#)
            w.Db.AddRecord(2, "2", tag1:="10000003/", dateTime1:=#1/15/2024#)
            w.Db.AddRecord(3, "4", dateTime1:=#2/1/2024#)
            ' 23:59:59 on the day before the range starts must be left out, just as record 3 at
            ' midnight on the day after the range ends.
            w.Db.AddRecord(4, "8", dateTime1:=#12/31/2023 11:59:59 PM#)
            w.Db.AddRecord(5, "16", dateTime1:=#1/1/2024#)
            w.Start()
            Extract(w, "日時1", Sub(d)
                                  d.txbDateFrom.Text = "2024/1/1"
                                  d.txbDateTo.Text = "2024/1/31"
                              End Sub)
            ' 00000002 is the ID of the 未入力 entry, as its condition text below shows; it removes
            ' record 2, which is in range but has a tag.
            Extract(w, "タグ", Sub(d) d.cmbTag.SelectedValue = "00000002")
            Assert.Equal({"｢日時1｣が｢2024/1/1｣から｢2024/1/31｣まで", "｢タグ｣が未入力である"}, Conditions(w))
            Assert.Equal({1, 5}, w.Listed().OrderBy(Function(i) i).ToArray())
            ' Records 1 (23:00 on the last day) and 5 (midnight on the first day) remain, so the
            ' total is 1 + 16 = 17.
            Assert.Equal({"17"}, TotalTests.Total(w, "文字1", {"合計"}).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MissingFieldWordOrDateAndUnreadableDateAreRefused()
        Using w As New MainWindow()
            w.Start()
            w.Click(w.Main.mnuSearch, [On](Of frmSearch)(Sub(d)
                                                             ' Five refusals in turn: no field chosen, no word,
                                                             ' only the start date, an impossible date (30
                                                             ' February), and deleting with no condition
                                                             ' selected; each is closed by an Answer().
                                                             d.mnuFilter.PerformClick()
                                                             d.cmbKoumoku.SelectedItem = "文字1"
                                                             d.mnuFilter.PerformClick()
                                                             d.cmbKoumoku.SelectedItem = "日時2"
                                                             d.txbDateFrom.Text = "2024/1/1"
                                                             d.mnuFilter.PerformClick()
                                                             d.txbDateTo.Text = "2024/2/30"
                                                             d.mnuFilter.PerformClick()
                                                             d.btnFilterDel.PerformClick()
                                                             d.mnuClose.PerformClick()
                                                         End Sub), Answer(), Answer(), Answer(), Answer(), Answer())
            Assert.Equal({"項目を選択してください。", "検索語を入力してください。", "日付を入力してください。", _
                          "日付が正しくありません。", "削除する条件を選択してください。"}, Said.ToArray())
            ' No condition was ever added, so the main window still shows タグ.
            Assert.Equal("タグ", w.Main.lblBunrui.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ViewerSearchesFromTheSelectionAndUndoes()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "banana")
            w.Db.AddRecord(2, "apple pie")
            w.Db.AddRecord(3, "apple")
            w.Start()
            w.Choose(2)
            Dim seen As New List(Of String)
            w.Click(w.Main.mnuView,
                    [On](Of frmView)(Sub(d)
                                         ' The first five characters of "apple pie" are selected;
                                         ' 検索 opens 抽出 with "apple" already in the word box, which
                                         ' is why "apple" is recorded first.
                                         d.txb1.Select(0, 5)
                                         d.mnuSerch.PerformClick()
                                         seen.Add(d.lblRecNum.Text & d.txb1.Text)
                                         ' "apple" matches records 2 and 3, and the viewer shows
                                         ' the first of the two.
                                         seen.Add(String.Join(",", w.Listed()))
                                         ' Undo brings back all three records.
                                         d.mnuSearchUndo.PerformClick()
                                         seen.Add(String.Join(",", w.Listed()))
                                         ' The second search uses "cherry", which matches nothing;
                                         ' a message is shown and the list keeps all three.
                                         d.mnuSerch.PerformClick()
                                         seen.Add(String.Join(",", w.Listed()))
                                         d.mnuClose.PerformClick()
                                     End Sub),
                    [On](Of frmSearch)(Sub(d)
                                           seen.Add(d.txbWord.Text)
                                           d.cmbKoumoku.SelectedItem = "文字1"
                                           d.mnuFilter.PerformClick()
                                       End Sub),
                    [On](Of frmSearch)(Sub(d)
                                           d.cmbKoumoku.SelectedItem = "文字1"
                                           d.txbWord.Text = "cherry"
                                           d.mnuFilter.PerformClick()
                                       End Sub),
                    Answer())
            Assert.Equal({"apple", "(1/2)apple pie", "2,3", "1,2,3", "1,2,3"}, seen.ToArray())
            Assert.Equal({"該当するデータがありません。"}, Said.ToArray())
        End Using
    End Sub

End Class
