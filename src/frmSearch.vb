Imports System.Data.SqlServerCe

''' <summary>
''' Adds one condition to the current filter. The result is only the two globals: each line of
''' myPubFilterHistoryEx is a condition that the callers join with " And " as the list's filter
''' (and as an SQL WHERE), and the same line of myPubFilterHistory describes it.
''' </summary>
Public Class frmSearch
    ''' <summary>
    ''' When False, the next InputPanel1.EnabledChanged is ignored and only sets this back to True.
    ''' Code that turns the keyboard on or off itself sets it False first, so the Panel1 resize is
    ''' done by that code or skipped, instead of by the handler.
    ''' </summary>
    Private myInputChange As Boolean '呼び元から変更なのか内部変更なのかを区別する変数

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myDr1 As myPNDBDataSet.tblOptionRow
        Dim myCtl As Control
        Dim myStr As String
        Dim myInt As Integer
        '****************************************************
        'ファイル読込
        '****************************************************
        TblTagTableAdapter.Connection.ConnectionString = myConStr
        TblOptionTableAdapter.Connection.ConnectionString = myConStr
        TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)
        TblOptionTableAdapter.Fill(MyPNDBDataSet.tblOption)
        'タグ選択コンボに「すべて」は出さない
        TblTagBindingSource.Filter = "TagID <> '00000001'"
        ' The tag combo is put on the binding source's current row once the "すべて" row is filtered
        ' out, so it starts on a tag that can be chosen.
        cmbTag.SelectedIndex = TblTagBindingSource.Position
        '****************************************************
        '画面に設定
        '****************************************************
        myDr1 = MyPNDBDataSet.tblOption.FindByOptionID(1)
        ' Without option record 1, the item combo and the fonts keep the settings the form was
        ' designed with.
        If myDr1 IsNot Nothing Then
            With myDr1
                '項目コンボを設定
                cmbKoumoku.Items.Clear()
                For Each myStr In New String() {.DateTime1Name, .DateTime2Name, .DateTime3Name, _
                        .Title1Name, .Title2Name, .Title3Name, .Title4Name, _
                        .Title5Name, .Title6Name, .Title7Name, .Title8Name}
                    ' Empty names are left out, so an item's position does not match a fixed
                    ' column; myColumnName maps the chosen text back to a column.
                    If myStr <> "" Then cmbKoumoku.Items.Add(myStr)
                Next
                ' The memo and tag items always come last, after any non-empty date and title
                ' names.
                cmbKoumoku.Items.Add("メモ")
                cmbKoumoku.Items.Add("タグ")
                '文字の設定
                If .FontName1 = "" Then
                    myStr = "ＭＳ Ｐゴシック"
                Else
                    myStr = .FontName1
                End If
                If .FontSize1 = 0 Then
                    myInt = 9
                Else
                    myInt = .FontSize1
                End If

                For Each myCtl In Panel1.Controls
                    ' Only controls inside Panel1 get the option font; buttons and the main menu
                    ' keep theirs.
                    If Not myCtl.GetType() Is GetType(Button) And Not myCtl.GetType() Is GetType(MainMenu) Then
                        Select Case .FontStile1
                            Case "太字"
                                myCtl.Font = New Font(myStr, myInt, FontStyle.Bold)
                            Case "斜体"
                                myCtl.Font = New Font(myStr, myInt, FontStyle.Italic)
                            Case Else
                                myCtl.Font = New Font(myStr, myInt, FontStyle.Regular)
                        End Select
                    End If
                Next
            End With
        End If
        '呼び元から渡された検索語(閲覧画面の選択文字列)
        txbWord.Text = Me.Tag
        '現在の抽出条件
        myHistorySet()
        '***************************************************
        '入力パネルを表示
        '***************************************************
        If myPubSipAuto Then
            ' Enabling the keyboard raises EnabledChanged, which is ignored here because of this
            ' False; myScreenChange below sizes Panel1 instead.
            myInputChange = False
            InputPanel1.Enabled = True
        Else
            myInputChange = True
        End If
        ' Runs whether or not the keyboard was enabled, so Panel1 always fits the client area when
        ' the form opens.
        myScreenChange()
    End Sub
    '****************************************************************
    'myScreenChange　入力パネルに隠れないように表示領域を変更する
    '****************************************************************
    Private Sub myScreenChange()
        ' Panel1 is shortened by the keyboard's height while it shows, so the bottom controls stay
        ' above it.
        Panel1.Width = Me.ClientSize.Width
        If InputPanel1.Enabled Then
            Panel1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
        Else
            Panel1.Height = Me.ClientSize.Height
        End If
    End Sub
    Private Sub frmSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The flag is cleared first so the handler does not resize Panel1 on a closing form; the
        ' keyboard is then disposed whether or not it was on.
        If InputPanel1.Enabled = True Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        InputPanel1.Dispose()
    End Sub
    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' Reached as True when the user toggles the keyboard, so Panel1 follows it. After a
        ' swallowed change the flag is True again, ready for the next one.
        If myInputChange Then
            If InputPanel1.Enabled Then
                Me.Panel1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
            Else
                Me.Panel1.Height = Me.ClientSize.Height
            End If
        Else
            myInputChange = True
        End If
    End Sub
    '************************************************************************
    'myMsg　入力パネルを消してメッセージを表示
    '************************************************************************
    Private Sub myMsg(ByVal myMsgText As String)
        ' The keyboard is turned off without resizing while the message shows. Turning it back on
        ' raises EnabledChanged with the flag already reset to True, so Panel1 is shortened again.
        Dim myInpuFlg As Boolean = InputPanel1.Enabled
        If myInpuFlg Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        MessageBox.Show(myMsgText)
        If myInpuFlg Then
            InputPanel1.Enabled = True
        End If
    End Sub
    '************************************************************************
    'myHistorySet　現在の抽出条件(説明文)を一行ずつ表示
    '************************************************************************
    Private Sub myHistorySet()
        ' Each CR+LF line becomes one item, so an item's index equals the index of its condition
        ' line in myPubFilterHistoryEx, which btnFilterDel_Click relies on.
        lsbFilterHistory.Items.Clear()
        ' An empty history adds no items at all, rather than one empty line.
        If myPubFilterHistory <> "" Then
            lsbFilterHistory.Items.AddRange(Split(myPubFilterHistory, vbCrLf))
        End If
    End Sub
    '************************************************************************
    '項目によって条件の入力欄を切り替える
    '************************************************************************
    Private Sub cmbKoumoku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKoumoku.SelectedIndexChanged
        Dim myKoumoku As String = myColumnName()
        ' The word box, the tag combo and the two date boxes share one row; one of them shows.
        cmbTag.Visible = (myKoumoku = "Tag1")
        ' Only the three date columns start with "DateTime"; Label3 shows and hides with the two
        ' date boxes.
        txbDateFrom.Visible = myKoumoku.StartsWith("DateTime")
        Label3.Visible = txbDateFrom.Visible
        txbDateTo.Visible = txbDateFrom.Visible
        ' The word box also shows when no item is chosen, since myColumnName then returns "".
        txbWord.Visible = Not (cmbTag.Visible Or txbDateFrom.Visible)
    End Sub
    '************************************************************************
    'myColumnName　選択した項目の列名を返す(未選択は空文字)
    '************************************************************************
    Private Function myColumnName() As String
        Dim myDr1 As myPNDBDataSet.tblOptionRow = MyPNDBDataSet.tblOption.FindByOptionID(1)
        ' The list holds only non-empty names, so an empty choice never matches an empty name.
        ' The first matching name wins, as in frmTotal.
        If cmbKoumoku.SelectedIndex < 0 Then Return ""
        ' Cases are tried in order, so a title named "メモ" or "タグ" is matched as that title. For
        ' example, if Title2Name is "メモ", both "メモ" items give "Title2".
        Select Case cmbKoumoku.Text
            Case myDr1.DateTime1Name : Return "DateTime1"
            Case myDr1.DateTime2Name : Return "DateTime2"
            Case myDr1.DateTime3Name : Return "DateTime3"
            Case myDr1.Title1Name : Return "Title1"
            Case myDr1.Title2Name : Return "Title2"
            Case myDr1.Title3Name : Return "Title3"
            Case myDr1.Title4Name : Return "Title4"
            Case myDr1.Title5Name : Return "Title5"
            Case myDr1.Title6Name : Return "Title6"
            Case myDr1.Title7Name : Return "Title7"
            Case myDr1.Title8Name : Return "Title8"
            Case "メモ" : Return "Note1"
            ' "タグ" is the only combo text that reaches this case when no option name equals it.
            Case Else : Return "Tag1" 'タグ
        End Select
    End Function
    '************************************************************************
    '抽出 実行
    '************************************************************************
    Private Sub mnuFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilter.Click
        Dim myKoumoku As String = myColumnName()
        Dim myFilterText As String '抽出式
        Dim myHistoryText As String '説明文
        Dim myFrom As Date
        Dim myTo As Date

        ' With no item chosen, no condition is built and the form stays open.
        If myKoumoku = "" Then
            myMsg("項目を選択してください。")
            Return
        End If
        If myKoumoku = "Tag1" Then
            'タグ (frmGrid の myFilter と同じ式と説明文)
            If cmbTag.SelectedValue = "00000002" Then
                myFilterText = "(Tag1 = '' Or Tag1 Is Null)"
                myHistoryText = "｢タグ｣が未入力である"
            Else
                ' Tag1 holds IDs each followed by "/", so a record with "10000000/10000003/"
                ' matches the tag 10000003.
                myFilterText = "Tag1 Like '%" & cmbTag.SelectedValue & "%'"
                myHistoryText = "｢タグ｣に｢" & Trim(cmbTag.Text) & "｣が登録されている"
            End If
        ElseIf myKoumoku.StartsWith("DateTime") Then
            '日付の範囲
            If txbDateFrom.Text = "" Or txbDateTo.Text = "" Then
                myMsg("日付を入力してください。")
                Return
            End If
            If Not IsDate(txbDateFrom.Text) Or Not IsDate(txbDateTo.Text) Then
                myMsg("日付が正しくありません。")
                Return
            End If
            ' Times are dropped, so both bounds are whole days. Example: 2024/3/4 to 2024/3/5
            ' gives "DateTime1 >= '2024-03-04' And DateTime1 < '2024-03-06'". When the start is
            ' after the end, no date meets both bounds.
            myFrom = CDate(txbDateFrom.Text).Date
            myTo = CDate(txbDateTo.Text).Date
            ' ISO text compares as a date in the DataView and as text in the data file, where
            ' dates are stored as 'yyyy-MM-dd HH:mm:ss'. The end day is taken whole: "< next day".
            myFilterText = myKoumoku & " >= '" & Format(myFrom, "yyyy-MM-dd") & "' And " & _
                           myKoumoku & " < '" & Format(myTo.AddDays(1), "yyyy-MM-dd") & "'"
            ' The description uses the item's shown name and "yyyy/M/d" dates, not the column name
            ' and ISO text of the filter.
            myHistoryText = "｢" & cmbKoumoku.Text & "｣が｢" & Format(myFrom, "yyyy/M/d") & _
                            "｣から｢" & Format(myTo, "yyyy/M/d") & "｣まで"
        Else
            '文字・メモ
            If txbWord.Text = "" Then
                myMsg("検索語を入力してください。")
                Return
            End If
            If myKoumoku = "Note1" Then
                ' The memo gets an ID list from myMemoFilter instead of a Like on Note1.
                myFilterText = myMemoFilter(txbWord.Text)
            Else
                ' Single quotes are doubled so the word stays inside its quotes.
                myFilterText = myKoumoku & " Like '%" & Replace(txbWord.Text, "'", "''") & "%'"
            End If
            ' The description shows the word as typed, without the doubled quotes of the filter.
            myHistoryText = "｢" & cmbKoumoku.Text & "｣に｢" & txbWord.Text & "｣が含まれる"
        End If

        '条件をクリアするか、今の条件に追加するか
        If chkFilterClear.Checked Or myPubFilterHistoryEx = "" Then
            ' The new condition replaces the old ones when the box is checked or there are none,
            ' so the text never starts with an empty line.
            myPubFilterHistory = myHistoryText
            myPubFilterHistoryEx = myFilterText
        Else
            ' Both strings grow by one CR+LF line, keeping description and condition at the same
            ' index.
            myPubFilterHistory = myPubFilterHistory & vbCrLf & myHistoryText
            myPubFilterHistoryEx = myPubFilterHistoryEx & vbCrLf & myFilterText
        End If
        ' The caller reads the two globals after this close; a close without a filter leaves them
        ' as they were.
        Me.Close()
    End Sub
    '************************************************************************
    'myMemoFilter　メモに検索語があるデータのIDによる抽出式
    '************************************************************************
    Private Function myMemoFilter(ByVal myWord As String) As String
        ' The list is filled without the memo (FillByGridAll), so the memo is searched in the data
        ' file and the condition names the records found, e.g. "PNDBID In (3,7)". With none found,
        ' "PNDBID Is Null" matches nothing.
        Dim myIDs As New List(Of String)
        Dim myCn As New SqlCeConnection(myConStr)
        Dim myCd As SqlCeCommand = myCn.CreateCommand()
        Dim myParam As New SqlCeParameter()
        ' The word is passed as a parameter, so quotes need no doubling; "%" and "_" in it still
        ' act as LIKE wildcards.
        myCd.CommandText = "SELECT PNDBID FROM tblPNDB WHERE Note1 LIKE @myWord"
        myParam.ParameterName = "@myWord"
        myParam.Value = "%" & myWord & "%"
        myCd.Parameters.Add(myParam)
        myCn.Open()
        ' Each matching PNDBID is read as text for the In list.
        Dim myDr As SqlCeDataReader = myCd.ExecuteReader()
        While myDr.Read()
            myIDs.Add(CStr(myDr(0)))
        End While
        myDr.Close()
        myCn.Close()
        myCn.Dispose()
        If myIDs.Count = 0 Then Return "PNDBID Is Null"
        ' The IDs are fixed when the search runs, so records that get the word later are not
        ' matched by this condition.
        Return "PNDBID In (" & String.Join(",", myIDs.ToArray()) & ")"
    End Function
    '************************************************************************
    '条件の削除 (説明文と抽出式の同じ行を消す)
    '************************************************************************
    Private Sub btnFilterDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterDel.Click
        ' The list was filled from myPubFilterHistory, so this index also selects the matching
        ' line of myPubFilterHistoryEx.
        Dim myIdx As Integer = lsbFilterHistory.SelectedIndex
        If myIdx < 0 Then
            myMsg("削除する条件を選択してください。")
            Return
        End If
        Dim mySpt As New List(Of String)(Split(myPubFilterHistory, vbCrLf))
        Dim mySptEx As New List(Of String)(Split(myPubFilterHistoryEx, vbCrLf))
        ' The same index is removed from both lists so descriptions and conditions stay paired.
        mySpt.RemoveAt(myIdx)
        mySptEx.RemoveAt(myIdx)
        ' Removing the last condition leaves both strings empty, so the list empties and the next
        ' filter replaces rather than appends.
        myPubFilterHistory = String.Join(vbCrLf, mySpt)
        myPubFilterHistoryEx = String.Join(vbCrLf, mySptEx)
        myHistorySet()
    End Sub
    '************************************************************************
    'myFocusedTxb　フォーカスがあるテキストボックスを返す
    '************************************************************************
    Private Function myFocusedTxb() As TextBox
        Dim myCt As Control
        myFocusedTxb = Nothing
        ' Only controls in Panel1 are searched, and the loop stops at the first focused one; if
        ' that is not a TextBox, Nothing is returned and the caller shows the message.
        For Each myCt In Panel1.Controls
            If myCt.Focused Then
                If myCt.GetType() Is GetType(TextBox) Then
                    myFocusedTxb = DirectCast(myCt, TextBox)
                End If
                Exit For
            End If
        Next
    End Function
    '************************************************************************
    'すべて選択・複写・切取・貼付
    '************************************************************************
    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Dim myTxb As TextBox = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目では選択できません。")
        Else
            myTxb.SelectAll()
        End If
    End Sub
    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Dim myTxb As TextBox = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目では複写できません。")
        Else
            Clipboard.SetDataObject(myTxb.SelectedText)
        End If
    End Sub
    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        Dim myTxb As TextBox = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目では切取できません。")
        ElseIf myTxb.SelectionLength > 0 Then
            Clipboard.SetDataObject(myTxb.SelectedText)
            myTxb.SelectedText = ""
        End If
    End Sub
    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        Dim myTxb As TextBox
        ' The Text format is checked before a box is looked for, so with no text on the clipboard
        ' not even the message appears.
        If Not Clipboard.GetDataObject() Is Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            myTxb = myFocusedTxb()
            If myTxb Is Nothing Then
                myMsg("この項目には貼付できません。")
            Else
                ' クリップボードのデータはテキストと判断する。
                myTxb.SelectedText = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing goes through frmSearch_Closing and leaves the filter globals unchanged.
    ''' </summary>
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
End Class
