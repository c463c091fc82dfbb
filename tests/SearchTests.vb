Imports myPNDBwm.myPNDBDataSetTableAdapters

''' <summary>The extraction dialog, opened as the main window or the viewer opens it.</summary>
Public Class SearchTests

    ''' <summary>
    ''' Opens the dialog as the main window does, or, given the viewer's selected text, as the
    ''' viewer does. The result is read from the two globals afterwards.
    ''' </summary>
    Private Shared Sub Search(ByVal selected As String, ByVal body As Action(Of frmSearch), ByVal ParamArray after() As Action(Of Form))
        Dim f As New frmSearch()
        Dim fromViewer As Boolean = selected IsNot Nothing
        If fromViewer Then f.Tag = selected
        f.chkFilterClear.Checked = fromViewer
        f.btnFilterDel.Enabled = Not fromViewer
        f.lsbFilterHistory.Enabled = Not fromViewer
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmSearch)(Sub(d)
                                        body(d)
                                        If d.Visible Then d.mnuClose.PerformClick()
                                    End Sub))
        steps.AddRange(after)
        Run(Sub() f.ShowDialog(), steps.ToArray())
        f.Dispose()
    End Sub

    ''' <summary>Adds one condition from the main window: the field, what fill enters, 抽出.</summary>
    Private Shared Sub Add(ByVal field As String, ByVal fill As Action(Of frmSearch))
        Search(Nothing, Sub(d)
                            d.cmbKoumoku.SelectedItem = field
                            fill(d)
                            d.mnuFilter.PerformClick()
                        End Sub)
    End Sub

    Private Shared Function Listed(ByVal d As frmSearch) As String()
        Return d.lsbFilterHistory.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub WordIsAddedToTheTagConditionAndBothAreListed()
        Using db As New DataFile()
            myPubFilterHistory = "｢タグ｣に｢仕事｣が登録されている"
            myPubFilterHistoryEx = "Tag1 Like '%10000000%'"
            Add("文字2", Sub(d) d.txbWord.Text = "O'Neil")
            Dim shown As String() = Nothing
            Search(Nothing, Sub(d) shown = Listed(d))
            Assert.Equal({"｢タグ｣に｢仕事｣が登録されている", "｢文字2｣に｢O'Neil｣が含まれる"}, shown)
            Assert.Equal("Tag1 Like '%10000000%'" & vbCrLf & "Title2 Like '%O''Neil%'", myPubFilterHistoryEx)
        End Using
    End Sub

    <Fact>
    Public Sub ViewerStartsFromTheSelectedTextAndReplacesTheConditions()
        Using db As New DataFile()
            myPubFilterHistory = "｢タグ｣が未入力である" & vbCrLf & "｢文字1｣に｢a｣が含まれる"
            myPubFilterHistoryEx = "(Tag1 = '' Or Tag1 Is Null)" & vbCrLf & "Title1 Like '%a%'"
            Search("選択語", Sub(d)
                               d.cmbKoumoku.SelectedItem = "メモ"
                               d.mnuFilter.PerformClick()
                           End Sub)
            Assert.Equal("｢メモ｣に｢選択語｣が含まれる", myPubFilterHistory)
            Assert.Equal("Note1 Like '%選択語%'", myPubFilterHistoryEx)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenConditionIsDeleted()
        Using db As New DataFile()
            myPubFilterHistory = "｢タグ｣が未入力である" & vbCrLf & "｢文字1｣に｢a｣が含まれる" & vbCrLf & "｢メモ｣に｢b｣が含まれる"
            myPubFilterHistoryEx = "(Tag1 = '' Or Tag1 Is Null)" & vbCrLf & "Title1 Like '%a%'" & vbCrLf & "Note1 Like '%b%'"
            Dim shown As String() = Nothing
            Search(Nothing, Sub(d)
                                d.lsbFilterHistory.SelectedIndex = 1
                                d.btnFilterDel.PerformClick()
                                shown = Listed(d)
                            End Sub)
            Assert.Equal({"｢タグ｣が未入力である", "｢メモ｣に｢b｣が含まれる"}, shown)
            Assert.Equal("｢タグ｣が未入力である" & vbCrLf & "｢メモ｣に｢b｣が含まれる", myPubFilterHistory)
            Assert.Equal("(Tag1 = '' Or Tag1 Is Null)" & vbCrLf & "Note1 Like '%b%'", myPubFilterHistoryEx)
        End Using
    End Sub

    <Fact>
    Public Sub DateRangeTakesTheWholeLastDay()
        Using db As New DataFile()
            Add("日時1", Sub(d)
                           d.txbDateFrom.Text = "2024/1/1"
                           d.txbDateTo.Text = "2024/1/31"
                       End Sub)
            Assert.Equal("｢日時1｣が｢2024/1/1｣から｢2024/1/31｣まで", myPubFilterHistory)
            Assert.Equal("DateTime1 >= '2024-01-01' And DateTime1 < '2024-02-01'", myPubFilterHistoryEx)
        End Using
    End Sub

    <Fact>
    Public Sub TagIsChosenFromTheTagsWithoutAll()
        Using db As New DataFile()
            db.AddTag("10000003", 10, "趣味")
            Dim names As String() = Nothing
            Add("タグ", Sub(d)
                          names = d.cmbTag.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("TagName"))).ToArray()
                          d.cmbTag.SelectedValue = "10000003"
                      End Sub)
            Assert.Equal({"未入力", "趣味"}, names)
            Assert.Equal("｢タグ｣に｢趣味｣が登録されている", myPubFilterHistory)
            Assert.Equal("Tag1 Like '%10000003%'", myPubFilterHistoryEx)
        End Using
    End Sub

    <Fact>
    Public Sub JoinedConditionsPickTheSameRecordsInTheListAndInTotals()
        Using db As New DataFile()
            db.AddRecord(1, "apple", dateTime1:=#1/31/2024 11:00:00 PM#)
            db.AddRecord(2, "apple", tag1:="10000003/", dateTime1:=#1/15/2024#)
            db.AddRecord(3, "apple", dateTime1:=#2/1/2024#)
            db.AddRecord(4, "banana", dateTime1:=#1/10/2024#)
            db.AddRecord(5, "apple", dateTime1:=#1/1/2024#)
            Add("文字1", Sub(d) d.txbWord.Text = "pl")
            Add("タグ", Sub(d) d.cmbTag.SelectedValue = "00000002")
            Add("日時1", Sub(d)
                           d.txbDateFrom.Text = "2024/1/1"
                           d.txbDateTo.Text = "2024/1/31"
                       End Sub)
            Assert.Equal("｢タグ｣が未入力である", Split(myPubFilterHistory, vbCrLf)(1))
            Dim filter As String = Replace(myPubFilterHistoryEx, vbCrLf, " And ")

            Dim list As New myPNDBDataSet.tblPNDBDataTable()
            Dim adapter As New tblPNDBTableAdapter()
            adapter.Connection.ConnectionString = myConStr
            adapter.FillByGridAll(list)
            Dim view As New DataView(list, filter, "PNDBID", DataViewRowState.CurrentRows)
            Assert.Equal({1, 5}, view.Cast(Of DataRowView)().Select(Function(r) CInt(r("PNDBID"))).ToArray())
            Assert.Equal({"2"}, TotalTests.Total(filter, "文字1", {"個数"}).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MissingFieldWordOrDateAndUnreadableDateAreRefused()
        Using db As New DataFile()
            myPubFilterHistory = "｢タグ｣が未入力である"
            myPubFilterHistoryEx = "(Tag1 = '' Or Tag1 Is Null)"
            Search(Nothing, Sub(d)
                                d.mnuFilter.PerformClick()
                                d.cmbKoumoku.SelectedItem = "文字1"
                                d.mnuFilter.PerformClick()
                                d.cmbKoumoku.SelectedItem = "日時2"
                                d.txbDateFrom.Text = "2024/1/1"
                                d.mnuFilter.PerformClick()
                                d.txbDateTo.Text = "2024/2/30"
                                d.mnuFilter.PerformClick()
                                d.btnFilterDel.PerformClick()
                            End Sub, Answer(), Answer(), Answer(), Answer(), Answer())
            Assert.Equal({"項目を選択してください。", "検索語を入力してください。", "日付を入力してください。", _
                          "日付が正しくありません。", "削除する条件を選択してください。"}, Said.ToArray())
            Assert.Equal("(Tag1 = '' Or Tag1 Is Null)", myPubFilterHistoryEx)
        End Using
    End Sub

End Class
