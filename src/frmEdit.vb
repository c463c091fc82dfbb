''' <summary>
''' Editor for one tblPNDB record. The caller calls mySetPosition before ShowDialog. The editable
''' boxes are not bound: Load copies the row into them and save writes them back into the row,
''' because Mono's binding neither pulls the boxes into the row nor parses empty text to Null.
''' </summary>
Public Class frmEdit
    ''' <summary>
    ''' True only after a successful Update; the caller then reads the saved ID from tbxPNDBID.
    ''' </summary>
    Public myEditChange As Boolean              'データ編集時用フラグ
    ''' <summary>
    ''' True from the end of Load until a successful save. While it is True, closing asks the user
    ''' to confirm discarding the changes.
    ''' </summary>
    Private myTextChange As Boolean             'テキスト変更中用フラグ
    Private myAuto() As String = {"", "", ""}   '日時1～3の自動入力(作成時・更新時・しない)
    ''' <summary>Tag IDs each followed by "/", e.g. "10000000/10000003/".</summary>
    Private myTag1 As String = ""
    Private myPicture As Byte()                 '画像データ

    ''' <summary>編集画面のフォームを表示する。</summary>
    ''' <param name="mySetPNDBID">修正するPNDBID　-60001は追加</param>
    Public Sub mySetPosition(ByVal mySetPNDBID As Integer)
        'データベース接続文字列設定
        Me.TblPNDBTableAdapter.Connection.ConnectionString = myConStr
        Me.TblTagTableAdapter.Connection.ConnectionString = myConStr
        Me.TblOptionTableAdapter.Connection.ConnectionString = myConStr

        ' For a new record nothing is filled, so Load and save see an empty tblPNDB.
        If mySetPNDBID <> -60001 Then
            '取得したIDのデータを取得
            Me.TblPNDBTableAdapter.FillByID(Me.MyPNDBDataSet.tblPNDB, mySetPNDBID)
        End If
    End Sub

    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myDates() As TextBox = {tbxDateTime1, tbxDateTime2, tbxDateTime3}
        Dim myTitles() As TextBox = {tbxTitle1, tbxTitle2, tbxTitle3, tbxTitle4, tbxTitle5, tbxTitle6, tbxTitle7, tbxTitle8}
        Dim i As Integer

        'オプションテーブルとタグテーブルを取得
        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)
        Me.TblTagTableAdapter.FillBySort(Me.MyPNDBDataSet.tblTag)

        Dim mydrOption As myPNDBDataSet.tblOptionRow    'オプションテーブルData Row用
        mydrOption = Me.MyPNDBDataSet.tblOption.FindByOptionID(1)

        'オプションテーブル1レコードが存在
        If Not mydrOption Is Nothing Then
            '見出し　メモの見出しが空白の時は「メモ」
            Dim myNames() As String = {mydrOption.DateTime1Name, mydrOption.DateTime2Name, mydrOption.DateTime3Name, _
                mydrOption.Title1Name, mydrOption.Title2Name, mydrOption.Title3Name, mydrOption.Title4Name, _
                mydrOption.Title5Name, mydrOption.Title6Name, mydrOption.Title7Name, mydrOption.Title8Name, mydrOption.Note1Name}
            If myNames(11) = "" Then myNames(11) = "メモ"
            Dim myLabels() As Label = {lblDateTime1, lblDateTime2, lblDateTime3, lblTitle1, lblTitle2, lblTitle3, _
                lblTitle4, lblTitle5, lblTitle6, lblTitle7, lblTitle8, lblNote1}
            For i = 0 To 11
                myLabels(i).Text = myNames(i)
            Next
            myAuto = New String() {mydrOption.DateTime1Auto, mydrOption.DateTime2Auto, mydrOption.DateTime3Auto}

            'フォント設定
            Dim myFontName As String
            If mydrOption.FontName1 = "" Then
                myFontName = "ＭＳ　Ｐゴシック"
            Else
                myFontName = mydrOption.FontName1
            End If
            Dim myFontSize As Integer
            If mydrOption.FontSize1 = 0 Then
                myFontSize = 9
            Else
                myFontSize = mydrOption.FontSize1
            End If
            Dim ctlMain As Control
            For Each ctlMain In Me.Controls
                If Not ctlMain.GetType Is GetType(Button) Then
                    Select Case mydrOption.FontStile1
                        Case "太字"
                            ctlMain.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                        Case "斜体"
                            ctlMain.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                        Case Else
                            ctlMain.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
                    End Select
                End If
            Next
        End If

        ' Rows whose label is empty are hidden; the others are stacked from the top, each as tall
        ' as its box once the font is set.
        Dim myRows()() As Control = { _
            New Control() {lblDateTime1, tbxDateTime1, btnCal1}, New Control() {lblDateTime2, tbxDateTime2, btnCal2}, _
            New Control() {lblDateTime3, tbxDateTime3, btnCal3}, New Control() {lblTitle1, tbxTitle1}, _
            New Control() {lblTitle2, tbxTitle2}, New Control() {lblTitle3, tbxTitle3}, New Control() {lblTitle4, tbxTitle4}, _
            New Control() {lblTitle5, tbxTitle5}, New Control() {lblTitle6, tbxTitle6}, New Control() {lblTitle7, tbxTitle7}, _
            New Control() {lblTitle8, tbxTitle8}, New Control() {lblNote1, tbxNote1}, _
            New Control() {lblTag, tbxTag, btnTag}, New Control() {lblPicture, pcbPicture, btnPicture}}
        Dim myY As Integer = 3
        For Each myCtls As Control() In myRows
            For Each ctl As Control In myCtls
                ctl.Visible = (myCtls(0).Text <> "")
                ctl.Top = myY
            Next
            myCtls(0).Height = myCtls(1).Height
            If myCtls(0).Text <> "" Then myY = myY + myCtls(1).Height + 3
        Next

        If Me.MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
            '追加時　メモは初期文字、作成時・更新時の日時は現在日時
            If Not mydrOption Is Nothing Then tbxNote1.Text = mydrOption.Template1
            For i = 0 To 2
                If myAuto(i) = "作成時" OrElse myAuto(i) = "更新時" Then myDates(i).Text = myDateText(Now)
            Next
        Else
            '修正時　データをテキストボックスに複写
            Dim myRow As myPNDBDataSet.tblPNDBRow = Me.MyPNDBDataSet.tblPNDB(0)
            For i = 0 To 2
                If Not myRow.IsNull("DateTime" & (i + 1)) Then myDates(i).Text = myDateText(myRow("DateTime" & (i + 1)))
            Next
            For i = 0 To 7
                If Not myRow.IsNull("Title" & (i + 1)) Then myTitles(i).Text = myRow("Title" & (i + 1))
            Next
            If Not myRow.IsNote1Null Then tbxNote1.Text = myRow.Note1
            If Not myRow.IsTag1Null Then myTag1 = myRow.Tag1
            If Not myRow.IsPicture1Null Then myPicture = myRow.Picture1
        End If
        myTagView()
        myPictureView()

        ' The on-screen keyboard is enabled here only when myPubSipAuto is set.
        If myPubSipAuto Then
            InputPanel1.Enabled = True
        End If
        myTextChange = True
    End Sub

    ''' <summary>
    ''' A date at midnight is shown without its time, e.g. "2024/3/4"; otherwise the seconds are
    ''' kept, e.g. "2024/3/4 9:05:30", so that saving an unchanged date keeps it as it was.
    ''' </summary>
    Private Function myDateText(ByVal myD As Date) As String
        If myD.TimeOfDay.Ticks = 0 Then
            Return Format(myD, "yyyy/M/d")
        End If
        Return Format(myD, "yyyy/M/d H:mm:ss")
    End Function

    'タグIDをタグ名で表示
    Private Sub myTagView()
        Dim myNames As New List(Of String)
        For Each myTagRow As myPNDBDataSet.tblTagRow In Me.MyPNDBDataSet.tblTag
            If InStr(myTag1, myTagRow.TagID & "/") > 0 Then myNames.Add(Trim(myTagRow.TagName))
        Next
        tbxTag.Text = String.Join("/", myNames.ToArray())
    End Sub

    '画像表示
    Private Sub myPictureView()
        If myPicture Is Nothing Then Return
        Try
            Using m As New IO.MemoryStream(myPicture), bmp As New Bitmap(m)
                ' The copy does not depend on stream m, which closes when the Using block ends.
                pcbPicture.Image = New Bitmap(bmp)
            End Using
        Catch ex As Exception
            myMessage("画像を表示できません。" & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Dim myDates() As TextBox = {tbxDateTime1, tbxDateTime2, tbxDateTime3}
        Dim myLabels() As Label = {lblDateTime1, lblDateTime2, lblDateTime3}
        Dim myTitles() As TextBox = {tbxTitle1, tbxTitle2, tbxTitle3, tbxTitle4, tbxTitle5, tbxTitle6, tbxTitle7, tbxTitle8}
        Dim i As Integer

        For i = 0 To 2
            '更新時の日時は保存のたびに現在日時
            If myAuto(i) = "更新時" Then myDates(i).Text = myDateText(Now)
            '日付以外は保存しない
            If myDates(i).Text <> "" AndAlso Not IsDate(myDates(i).Text) Then
                myMessage(myLabels(i).Text & "には日付を入力してください。")
                myDates(i).Focus()
                Return
            End If
        Next

        Dim myRow As myPNDBDataSet.tblPNDBRow
        If Me.MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
            myRow = Me.MyPNDBDataSet.tblPNDB.NewtblPNDBRow()
            ' The new ID is the stored maximum plus 1; an empty table gives 1.
            Dim myMaxID As Nullable(Of Long) = Me.TblPNDBTableAdapter.ScalarQueryMaxID()
            If myMaxID.HasValue Then
                myRow.PNDBID = myMaxID.Value + 1
            Else
                myRow.PNDBID = 1
            End If
        Else
            myRow = Me.MyPNDBDataSet.tblPNDB(0)
        End If

        'テキストボックスの内容を行に書き戻す
        For i = 0 To 2
            If myDates(i).Text = "" Then
                myRow("DateTime" & (i + 1)) = DBNull.Value
            Else
                myRow("DateTime" & (i + 1)) = CDate(myDates(i).Text)
            End If
        Next
        For i = 0 To 7
            myRow("Title" & (i + 1)) = myTitles(i).Text
        Next
        ' Mono's box gives LF alone for Enter; the program's data use CR+LF.
        myRow.Note1 = Replace(Replace(tbxNote1.Text, vbCrLf, vbLf), vbLf, vbCrLf)
        myRow.Tag1 = myTag1
        If myPicture Is Nothing Then
            myRow.SetPicture1Null()
        Else
            myRow.Picture1 = myPicture
        End If
        If myRow.RowState = DataRowState.Detached Then
            Me.MyPNDBDataSet.tblPNDB.AddtblPNDBRow(myRow)
        End If

        '保存
        Try
            Me.TblPNDBTableAdapter.Update(Me.MyPNDBDataSet.tblPNDB)
            tbxPNDBID.Text = myRow.PNDBID
            myEditChange = True
            myPubPNDBEdit = True
            ' Cleared before Close so Closing does not prompt again.
            myTextChange = False
            Me.Close()
        Catch ex As Exception
            myMessage("保存できません。" & vbNewLine & ex.Message)
        End Try
    End Sub

    '(ボタン)カレンダーで日付入力
    Private Sub btnCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCal1.Click, btnCal2.Click, btnCal3.Click
        Dim myTxb As TextBox
        If sender Is btnCal1 Then
            myTxb = tbxDateTime1
        ElseIf sender Is btnCal2 Then
            myTxb = tbxDateTime2
        Else
            myTxb = tbxDateTime3
        End If
        Dim frm As New frmCal
        If IsDate(myTxb.Text) Then frm.MonthCalendar1.SetDate(CDate(myTxb.Text))
        If frm.ShowDialog() = DialogResult.OK Then
            myTxb.Text = Format(frm.MonthCalendar1.SelectionStart, "yyyy/M/d")
        End If
        frm.Dispose()
    End Sub

    '(ボタン)タグ選択　登録済みのタグは外し、未登録のタグは追加
    Private Sub btnTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag.Click
        Dim frm As New frmList
        Dim myTagIDs As New List(Of String)
        For Each myTagRow As myPNDBDataSet.tblTagRow In Me.MyPNDBDataSet.tblTag
            'すべて・未入力は選択できない
            If myTagRow.TagID <> "00000001" AndAlso myTagRow.TagID <> "00000002" Then
                frm.ListBox1.Items.Add(Trim(myTagRow.TagName))
                myTagIDs.Add(myTagRow.TagID)
            End If
        Next
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.ListBox1.SelectedIndex >= 0 Then
            Dim myTagID As String = myTagIDs(frm.ListBox1.SelectedIndex) & "/"
            If InStr(myTag1, myTagID) > 0 Then
                myTag1 = Replace(myTag1, myTagID, "")
            Else
                myTag1 = myTag1 & myTagID
            End If
            myTagView()
        End If
        frm.Dispose()
    End Sub

    '(ボタン)画像ファイル読込
    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "JPG|*.jpg|PNG|*.png|BMP|*.bmp"
        If ofd.ShowDialog() = DialogResult.OK Then
            ' The file's bytes are stored as they are, so a JPG stays a JPG.
            myPicture = IO.File.ReadAllBytes(ofd.FileName)
            myPictureView()
        End If
        ofd.Dispose()
    End Sub

    ''' <summary>
    ''' Answering No cancels the close. Otherwise the keyboard is turned off and disposed.
    ''' </summary>
    Private Sub frmEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'テキスト変更時確認
        If myTextChange AndAlso _
            myMessage("変更した内容は保存されませんが、この画面を閉じてもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Return
        End If
        'SIP無効化
        If Me.InputPanel1.Enabled = True Then
            Me.InputPanel1.Enabled = False
        End If
        Me.InputPanel1.Dispose()
    End Sub

    ''' <summary>メッセージを表示する。表示中はSIPを無効にする。</summary>
    Private Function myMessage(ByVal myText As String, Optional ByVal myStyle As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        Dim mySipFlg As Boolean         'SIP制御用フラグ
        mySipFlg = Me.InputPanel1.Enabled
        'SIP有効時無効化
        If mySipFlg = True Then
            Me.InputPanel1.Enabled = False
        End If
        myMessage = MsgBox(myText, myStyle, Nothing)
        'SIP有効時有効化
        If mySipFlg = True Then
            Me.InputPanel1.Enabled = True
        End If
    End Function

    ''' <summary>フォーカスのあるテキストボックスを返す。</summary>
    ''' <param name="myNgText">テキストボックス以外の時に表示するメッセージ</param>
    ''' <returns>テキストボックス　テキストボックス以外はNothing</returns>
    Private Function myFocusedTxb(ByVal myNgText As String) As TextBox
        Dim ctlMain As Control
        '画面上のコントロールを調べる
        For Each ctlMain In Me.Controls
            'フォーカスがあるテキストボックス
            If ctlMain.Focused AndAlso ctlMain.GetType Is GetType(TextBox) Then
                Return CType(ctlMain, TextBox)
            End If
        Next
        myMessage(myNgText)
        Return Nothing
    End Function

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Dim myCtlMain As TextBox = myFocusedTxb("この項目では選択できません。")
        'すべて選択
        If Not myCtlMain Is Nothing Then myCtlMain.SelectAll()
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Dim myCtlMain As TextBox = myFocusedTxb("この項目では複写できません。")
        '選択範囲複写
        If Not myCtlMain Is Nothing Then Clipboard.SetDataObject(myCtlMain.SelectedText)
    End Sub

    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        Dim myCtlMain As TextBox = myFocusedTxb("この項目では切取できません。")
        If Not myCtlMain Is Nothing AndAlso myCtlMain.SelectionLength > 0 Then
            '選択範囲複写
            Clipboard.SetDataObject(myCtlMain.SelectedText)
            '選択範囲削除
            myCtlMain.SelectedText = ""
        End If
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        ' Pasting does nothing when the clipboard holds no text, and no message is shown.
        If Not Clipboard.GetDataObject() Is Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            Dim myCtlMain As TextBox = myFocusedTxb("この項目には貼付できません。")
            If Not myCtlMain Is Nothing Then
                myCtlMain.SelectedText = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText, True)
            End If
        End If
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
End Class
