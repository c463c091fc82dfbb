''' <summary>機能 > 置換: replacing in a field (tab 0) and rearranging fields (tab 1), from the main window.</summary>
Public Class ReplaceTests

    ''' <summary>Runs one replacement on tab 0, answering the backup question and the confirmation.</summary>
    Private Shared Sub Replace(ByVal w As MainWindow, ByVal field As String, ByVal fill As Action(Of frmPermutation), _
                               Optional ByVal backup As Boolean = False)
        ' Steps are taken in the order windows appear: the dialog step, the backup question (Yes
        ' or No), one more message when backing up, the confirmation (Yes), then the count. So
        ' Said(0) is the backup question, and the count is Said(3) with a backup or Said(2)
        ' without.
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmPermutation)(Sub(d)
                                             d.cmbKoumoku.Text = field
                                             fill(d)
                                             d.mnuPermutation.PerformClick()
                                         End Sub))
        steps.Add(Answer(If(backup, DialogResult.Yes, DialogResult.No)))
        If backup Then steps.Add(Answer())
        steps.Add(Answer(DialogResult.Yes))
        steps.Add(Answer())
        w.Click(w.Main.mnuPermutation, steps.ToArray())
    End Sub

    ''' <summary>
    ''' Reads every record from the data file in ID order; a Null column shows as (Null) so a check
    ''' can tell it from an empty string.
    ''' </summary>
    Private Shared Function Texts(ByVal w As MainWindow, ByVal column As String) As String()
        Return w.Db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().OrderBy(Function(r) r.PNDBID) _
                .Select(Function(r) If(r.IsNull(column), "(Null)", r(column).ToString())).ToArray()
    End Function

    <Fact>
    Public Sub TextIsReplacedOverTheListedRecordsWithABackup()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddRecord(1, "赤い花と花", tag1:="10000000/")
            w.Db.AddRecord(2, "青い花", tag1:="10000000/")
            w.Db.AddRecord(3, "白い花")
            w.Start()
            ' The tag filter lists only records 1 and 2, so record 3 must stay 白い花.
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            Replace(w, "文字1", Sub(d)
                                  d.txbBefor.Text = "花"
                                  d.txbAfter.Text = "実"
                              End Sub, backup:=True)
            Assert.Equal("置換を実行する前のデータファイルをバックアップしますか？", Said(0))
            Assert.Equal("2件処理しました。", Said(3))
            ' Every 花 in each listed record is replaced, so 赤い花と花 becomes 赤い実と実; 2件 counts
            ' records, not the three replacements.
            Assert.Equal({"赤い実と実", "青い実", "白い花"}, Texts(w, "Title1"))
            ' The backup is named after the DataFileName data that MainWindow writes to the ini.
            Assert.True(IO.File.Exists(IO.Path.Combine(w.Db.Folder, "data.bak")))
            ' Grid row 1 is record 2 and column 2 is 文字1, so the list shows the new text without
            ' being reopened.
            Assert.Equal("青い実", w.Main.TblPNDBDataGrid(1, 2))
            Replace(w, "文字1", Sub(d)
                                  ' い? matches nothing because the text is taken literally: 赤い and
                                  ' 青い contain い but not い?, giving 0件.
                                  d.txbBefor.Text = "い?"
                                  d.txbAfter.Text = "x"
                              End Sub)
            Assert.Equal("0件処理しました。", Said(2))
        End Using
    End Sub

    <Fact>
    Public Sub MemoIsClearedAppendedPrefixedAndCutDown()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "", "abc")
            w.Db.AddRecord(2, "", "")
            w.Start()
            ' A leading line feed in the after text means append, and the feed itself is not
            ' stored: abc becomes abcend, and empty becomes end.
            Replace(w, "メモ", Sub(d) d.txbAfter.Text = vbLf & "end")
            Assert.Equal({"abcend", "end"}, Texts(w, "Note1"))
            ' Plain after text with no before text is put in front.
            Replace(w, "メモ", Sub(d) d.txbAfter.Text = "top")
            Assert.Equal({"topabcend", "topend"}, Texts(w, "Note1"))
            ' A before text with an empty after text cuts that text out.
            Replace(w, "メモ", Sub(d) d.txbBefor.Text = "end")
            Assert.Equal({"topabc", "top"}, Texts(w, "Note1"))
            ' Leaving both boxes blank clears the memo in every record, to empty rather than Null.
            Replace(w, "メモ", Sub(d) Exit Sub)
            Assert.Equal({"", ""}, Texts(w, "Note1"))
        End Using
    End Sub

    <Fact>
    Public Sub TagIsAddedReplacedAndRemoved()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000000/")
            w.Db.AddRecord(2, "b")
            w.Start()
            Replace(w, "タグ", Sub(d)
                                 ' With the before list on 00000001, 仕事 is added to each record;
                                 ' record 1, which already has it, still holds it once.
                                 d.cmbBeforTag.SelectedValue = "00000001"
                                 d.cmbAfterTag.SelectedValue = "10000000"
                             End Sub)
            Assert.Equal({"10000000/", "10000000/"}, Texts(w, "Tag1"))
            Replace(w, "タグ", Sub(d)
                                 ' Tag to tag swaps 仕事 for 趣味 in both records.
                                 d.cmbBeforTag.SelectedValue = "10000000"
                                 d.cmbAfterTag.SelectedValue = "10000001"
                             End Sub)
            Assert.Equal({"10000001/", "10000001/"}, Texts(w, "Tag1"))
            Replace(w, "タグ", Sub(d)
                                 d.cmbBeforTag.SelectedValue = "10000001"
                                 ' With the after list on 00000002, 趣味 is removed, leaving empty
                                 ' text.
                                 d.cmbAfterTag.SelectedValue = "00000002"
                             End Sub)
            Assert.Equal({"", ""}, Texts(w, "Tag1"))
        End Using
    End Sub

    <Fact>
    Public Sub TagListsLeftAsShownAddToAndRemoveFromTheListedRecords()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            w.Db.AddRecord(1, "a", tag1:="10000000/")
            w.Db.AddRecord(2, "b", tag1:="10000000/10000001/")
            w.Db.AddRecord(3, "c")
            w.Start()
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            ' Only the after tag is set; with the 仕事 filter, 趣味 goes to records 1 and 2, record 2
            ' keeps a single copy, and record 3 is untouched.
            Replace(w, "タグ", Sub(d) d.cmbAfterTag.SelectedValue = "10000001")
            ' Said(1) is the confirmation, which comes after the backup question.
            Assert.StartsWith("タグに「趣味」を登録しますか？", Said(1))
            Assert.Equal({"10000000/10000001/", "10000000/10000001/", ""}, Texts(w, "Tag1"))
            ' Only the before tag is set, so 仕事 is removed from the listed records, which are
            ' still 1 and 2 because both still carry 仕事.
            Replace(w, "タグ", Sub(d) d.cmbBeforTag.SelectedValue = "10000000")
            Assert.StartsWith("登録されているタグから「仕事」を削除しますか？", Said(1))
            Assert.Equal({"10000001/", "10000001/", ""}, Texts(w, "Tag1"))
        End Using
    End Sub

    ''' <summary>Runs one rearrangement on tab 1; after the count, 入替 asks whether to swap the names.</summary>
    Private Shared Sub Rearrange(ByVal w As MainWindow, ByVal kind As String, ByVal field1 As String, ByVal field2 As String, _
                                 ByVal fill As Action(Of frmPermutation), ByVal ParamArray after() As Action(Of Form))
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmPermutation)(Sub(d)
                                             d.TabControl1.SelectedIndex = 1
                                             d.cmbSyubetu.Text = kind
                                             d.cmbKoumoku1.Text = field1
                                             d.cmbKoumoku2.Text = field2
                                             fill(d)
                                             d.mnuPermutation.PerformClick()
                                         End Sub))
        ' The answers are No to the backup question, Yes to the confirmation, then the count;
        ' extra steps, such as the 入替 name question, come after.
        steps.AddRange({Answer(DialogResult.No), Answer(DialogResult.Yes), Answer()})
        steps.AddRange(after)
        w.Click(w.Main.mnuPermutation, steps.ToArray())
    End Sub

    <Fact>
    Public Sub DatesAreSwappedWithTheirNames()
        Using w As New MainWindow()
            ' The nonzero width puts 日時2 among the list's columns, as the headers checked below
            ' show.
            w.Db.SetOptions(Sub(o) o.DateTime2Witdh = 70)
            w.Db.AddRecord(1, "a", dateTime1:=#3/4/2024 5:06:07 AM#)
            w.Start()
            ' Answer(Yes) accepts swapping the names too.
            Rearrange(w, "入替", "日時1", "日時2", Sub(d) Exit Sub, Answer(DialogResult.Yes))
            Dim row As myPNDBDataSet.tblPNDBRow = w.Db.Records()(0)
            Assert.True(row.IsDateTime1Null())
            Assert.Equal(#3/4/2024 5:06:07 AM#, row.DateTime2)
            Assert.Equal("日時2", w.Db.Options().DateTime1Name)
            ' The columns keep their field order but carry the swapped names: the DateTime1 column
            ' reads 日時2 and the DateTime2 column reads 日時1.
            Assert.Equal({"ID", "日時2", "日時1", "文字1", "文字2"}, w.Main.TblPNDBDataGrid.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Select(Function(c) c.HeaderText).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub FieldsAreJoinedAndSplit()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "a/b/c")
            w.Start()
            ' 分割 with / and 区切後 keeps the part before the first / in 文字1 and moves the rest, b/c,
            ' to 文字2.
            Rearrange(w, "分割", "文字1", "文字2", Sub(d)
                                                   d.txbKugiriText.Text = "/"
                                                   d.cmbAddPosition.Text = "区切後"
                                               End Sub)
            Assert.Equal({"a"}, Texts(w, "Title1"))
            Assert.Equal({"b/c"}, Texts(w, "Title2"))
            ' 結合 with + and 先頭 puts 文字2 in front of 文字1, joined by +, giving b/c+a, and leaves 文字2
            ' empty, not Null.
            Rearrange(w, "結合", "文字1", "文字2", Sub(d)
                                                   d.txbKugiriText.Text = "+"
                                                   d.cmbAddPosition.Text = "先頭"
                                               End Sub)
            Assert.Equal({"b/c+a"}, Texts(w, "Title1"))
            Assert.Equal({""}, Texts(w, "Title2"))
        End Using
    End Sub

End Class
