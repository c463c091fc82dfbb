Imports System.Data.SqlServerCe

''' <summary>
''' Form that edits one tag row, or adds a new one, in the tblTag table. The caller first runs
''' mySetPosition, which either fills the dataset with the row for the given TagID or adds a blank
''' row for "00000000", and also gives TblTagTableAdapter its connection string, which the save
''' relies on. The user edits a separate name box, and the save copies it back into the bound box.
''' Closing asks before discarding unless the save succeeded.
''' </summary>
Public Class frmTagEdit
    ''' <summary>
    ''' Public flag that is set to True only after a successful save and is never reset to False
    ''' here.
    ''' </summary>
    Public myTagMasterEdit As Boolean           'タグマスター編集時用フラグ
    ''' <summary>
    ''' Set to True at the end of Load and back to False only after a successful save, so any other
    ''' close triggers the discard prompt in Closing, whether or not anything was edited.
    ''' </summary>
    Private myTextChange As Boolean                     'テキスト変更中用フラグ

    ''' <summary>タグ編集画面のフォームを表示する。</summary>
    ''' <param name="mySetTagID">選択した行のTagID</param>
    ''' <remarks></remarks>
    Public Sub mySetPosition(ByVal mySetTagID As String)

        'データベース接続文字列設定
        Me.TblTagTableAdapter.Connection.ConnectionString = myConStr

        'メインフォームで追加選択時
        If mySetTagID = "00000000" Then
            'タグデータセットに行を追加
            Me.TblTagBindingSource.AddNew()
        Else
            '取得したTagIDのデータを取得
            Me.TblTagTableAdapter.FillByTagID(Me.MyPNDBDataSet.tblTag, mySetTagID)
        End If
    End Sub

    ''' <summary>
    ''' Fills the option table and applies its font settings to the form's controls, then seeds the
    ''' editable name box from the bound name box.
    ''' </summary>
    Private Sub frmTagEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Textboxを空白に
        tbxTagSortKey.DataBindings("Text").NullValue = String.Empty
        ' Mono does not parse the empty text back to Null by itself, and would refuse to close.
        AddHandler tbxTagSortKey.DataBindings("Text").Parse, Sub(s As Object, ev As ConvertEventArgs) If CStr(ev.Value) = "" Then ev.Value = DBNull.Value

        'データベース接続文字列設定
        Me.TblOptionTableAdapter.Connection.ConnectionString = myConStr

        'フォント設定に使用するためオプションテーブルを取得
        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)

        ' The user edits tbxTagNameEdit rather than the bound tbxTagName, and trailing spaces are
        ' removed here. The save copies the edited text back into the bound box.
        Me.tbxTagNameEdit.Text = RTrim(Me.tbxTagName.Text)

        Dim mydrOption As myPNDBDataSet.tblOptionRow    'オプションテーブルData Row用　

        'オプションテーブル1に割り当て true:行が存在　false:行が存在しない
        mydrOption = Me.MyPNDBDataSet.tblOption.FindByOptionID(1)

        'オプションテーブル1レコードが存在
        If Not mydrOption Is Nothing Then
            Dim myFontName As String
            ' An empty FontName1 falls back to the default font name given here.
            If mydrOption.FontName1 = "" Then
                myFontName = "ＭＳ　Ｐゴシック"
            Else
                myFontName = mydrOption.FontName1
            End If

            Dim myFontSize As Integer
            ' A size of 0 falls back to 9, so a zero in the option row never reaches the Font
            ' constructor.
            If mydrOption.FontSize1 = 0 Then
                myFontSize = 9
            Else
                myFontSize = mydrOption.FontSize1
            End If

            Dim ctlMain As Control
            ' Only the form's direct child controls are visited, so controls nested inside
            ' containers keep their own fonts.
            For Each ctlMain In Me.Controls
                ' The type match is exact, so controls derived from Button are not skipped.
                If Not ctlMain.GetType Is GetType(Button) And _
                Not ctlMain.GetType Is GetType(MainMenu) Then
                    ' Only the two listed style strings select bold or italic. Any other value,
                    ' including an empty one, gives a regular font.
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

        ' The input panel is turned on only when the global auto setting is on. It otherwise keeps
        ' its designer state.
        If myPubSipAuto Then
            InputPanel1.Enabled = True
        End If
        myTextChange = True
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Dim mySipFlg As Boolean         'SIP制御用フラグ

        ' Remembers whether the input panel was on, so each message below can turn it off while
        ' showing and restore it afterwards.
        mySipFlg = Me.InputPanel1.Enabled

        '入力なし
        If tbxTagNameEdit.Text = "" Then
            'SIP有効時無効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            MessageBox.Show("タグ名を入力してください。")
            'SIP有効時有効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = True
            End If
            Return
        End If

        '同じタグ名が登録されているか確認
        Dim conn As SqlCeConnection = New SqlCeConnection(myConStr)
        ' Reads every tag row to find a name clash, using a separate connection from the table
        ' adapter.
        Dim cmd As SqlCeCommand = conn.CreateCommand()
        cmd.CommandText = "SELECT TagID, TagName FROM tblTag"
        conn.Open()
        Dim dr As SqlCeDataReader = cmd.ExecuteReader()
        ' Names are compared after trimming spaces on both sides, and the row with the same TagID
        ' is ignored. Saving an existing tag under its own name therefore passes, while " A "
        ' clashes with another tag named "A".
        While dr.Read()
            '空白を取り除いて比較
            If Trim(dr(1)) = Trim(tbxTagNameEdit.Text) AndAlso dr(0) <> tbxTagID.Text Then
                'SIP有効時無効化
                If mySipFlg = True Then
                    Me.InputPanel1.Enabled = False
                End If
                MessageBox.Show("同じタグ名が登録されているため保存できません。")
                'SIP有効時有効化
                If mySipFlg = True Then
                    Me.InputPanel1.Enabled = True
                End If
                ' This early-exit path closes and disposes the reader, connection and command just
                ' as the normal path does.
                dr.Close()
                conn.Close()
                dr.Dispose()
                cmd.Dispose()
                conn.Dispose()
                Return
            End If
        End While
        dr.Close()
        conn.Close()
        dr.Dispose()
        cmd.Dispose()
        conn.Dispose()

        'タグIDが無い場合は新規
        If tbxTagID.Text = "" Then
            Dim myTagID As System.Int32     'int型で取得するのでnullが許容されるように
            ' ScalarQueryMaxTagID is run twice, once for the Nothing test and again for the value.
            ' An empty table gives Nothing, which is treated as 0.
            If IsNothing(Me.TblTagTableAdapter.ScalarQueryMaxTagID()) Then
                myTagID = 0
            Else
                ' Any maximum below 10000000, including 0 for an empty table, makes the new ID
                ' "10000000". A maximum of 10000005 gives "10000006".
                myTagID = Me.TblTagTableAdapter.ScalarQueryMaxTagID()
            End If
            'タグIDを取得
            If myTagID < 10000000 Then
                'タグ数10000000以下
                tbxTagID.Text = "10000000"
            Else
                'タグID取得し+1で保存
                tbxTagID.Text = myTagID + 1
            End If

            '番号が未入力時に最後の番号から+10
            If tbxTagSortKey.Text = "" Then
                ' The sort key is filled in only for a new tag whose sort box was left empty.
                Dim myTagSortKey As Integer
                If IsNothing(Me.TblTagTableAdapter.ScalarQueryMaxTagSortKey()) Then
                    myTagSortKey = 0
                Else
                    ' A maximum sort key of 30 gives 40. Nothing, 0 or a negative value gives
                    ' "10".
                    myTagSortKey = Me.TblTagTableAdapter.ScalarQueryMaxTagSortKey
                End If
                '最後のタグの番号が0以下
                If myTagSortKey <= 0 Then
                    tbxTagSortKey.Text = "10"
                Else
                    '最後の番号+10
                    tbxTagSortKey.Text = myTagSortKey + 10
                End If
            End If
        End If

        ' The name must be in the bound box before the save below, so that the binding pushes it
        ' into the row.
        tbxTagName.Text = tbxTagNameEdit.Text

        '保存
        Try
            ' If this fails, the form stays open and myTextChange stays True. Each binding writes
            ' its box into the row first, because Mono's EndEdit does not.
            For Each myBinding As Binding In Me.TblTagBindingSource.CurrencyManager.Bindings
                ' Runs before EndEdit so the row holds the boxes' current values, including the
                ' name copied in just above.
                myBinding.WriteValue()
            Next
            ' Commits the pending row edit, whether it came from AddNew or from a loaded row, so
            ' the adapter sees it.
            Me.TblTagBindingSource.EndEdit()
            ' Writes the tblTag changes to the database. An exception here leaves the form open
            ' with its state unchanged.
            Me.TblTagTableAdapter.Update(Me.MyPNDBDataSet.tblTag)
            myTagMasterEdit = True  'タグマスターが編集された。
            ' Cleared before Close so the Closing handler skips the discard prompt.
            myTextChange = False
            Me.Close()
        Catch ex As Exception
            'SIP有効時無効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            MessageBox.Show("保存できません。" & vbNewLine & ex.Message)
            'SIP有効時有効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = True
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the close when the user answers No. Otherwise it switches off and disposes the input
    ''' panel.
    ''' </summary>
    Private Sub frmTagEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'テキスト変更時確認
        If myTextChange Then
            Dim mySipFlg As Boolean         'SIP制御用フラグ
            mySipFlg = Me.InputPanel1.Enabled
            'SIP有効時無効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            If MsgBox("変更した内容は保存されませんが、この画面を閉じてもよろしいですか？", _
                MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then
                'SIP有効時有効化
                If mySipFlg = True Then
                    Me.InputPanel1.Enabled = True
                End If
                ' Returning here skips the dispose below, so the panel is still usable while the
                ' form stays open.
                e.Cancel = True
                Return
            End If
        End If
        'SIP無効化
        If Me.InputPanel1.Enabled = True Then
            Me.InputPanel1.Enabled = False
        End If
        ' Disposed only when the close goes ahead.
        Me.InputPanel1.Dispose()
    End Sub

    ''' <summary>フォーカスのあるテキストボックスを返す。</summary>
    ''' <returns>テキストボックス</returns>
    ''' <remarks></remarks>
    Private Function myFocusedTxb() As TextBox

        ' Returns the focused control only if its exact type is TextBox. A focused control of any
        ' other type, or no focused direct child at all, gives Nothing.
        Dim ctlMain As Control
        Dim myTxb As TextBox = Nothing

        '画面上のコントロールを調べる
        For Each ctlMain In Me.Controls
            'フォーカスがあるコントロール
            If ctlMain.Focused Then
                '項目ある時
                If ctlMain.GetType Is GetType(TextBox) Then
                    '該当Txb名を取得
                    myTxb = CType(ctlMain, TextBox)
                    Exit For
                Else
                    '項目なし
                    myTxb = Nothing
                    Exit For
                End If
            End If
        Next

        Return (myTxb)
    End Function

    ''' <summary>
    ''' Select-all, copy, cut and paste share this lookup, and each shows a message when no text box
    ''' has focus.
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click

        '選択された項目名取得
        Dim myCtlMain As TextBox = myFocusedTxb()
        'すべて選択不可項目時メッセージ
        If myCtlMain Is Nothing Then
            'SIP有効時無効化
            Dim mySipFlg As Boolean         'SIP制御用フラグ
            mySipFlg = Me.InputPanel1.Enabled
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では選択できません。")
            'SIP有効時有効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = True
            End If
        Else
            'すべて選択
            myCtlMain.SelectAll()
        End If
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click

        '選択された項目名取得
        Dim myCtlMain As TextBox = myFocusedTxb()
        '複写不可時メッセージ
        If myCtlMain Is Nothing Then
            'SIP有効時無効化
            Dim mySipFlg As Boolean         'SIP制御用フラグ
            mySipFlg = Me.InputPanel1.Enabled
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では複写できません。")
            'SIP有効時有効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = True
            End If
        Else
            '選択範囲複写
            Clipboard.SetDataObject(myCtlMain.SelectedText)
        End If
    End Sub

    ''' <summary>
    ''' When a text box has focus but nothing is selected, cut does nothing and shows no message.
    ''' </summary>
    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        '選択された項目名取得
        Dim myCtlMain As TextBox = myFocusedTxb()
        '切取不可時メッセージ
        If myCtlMain Is Nothing Then
            'SIP有効時無効化
            Dim mySipFlg As Boolean         'SIP制御用フラグ
            mySipFlg = Me.InputPanel1.Enabled
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では切取できません。")
            'SIP有効時有効化
            If mySipFlg = True Then
                Me.InputPanel1.Enabled = True
            End If
        ElseIf myCtlMain.SelectionLength > 0 Then
            '選択範囲複写
            Clipboard.SetDataObject(myCtlMain.SelectedText)
            '選択範囲削除
            myCtlMain.SelectedText = ""
        End If
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click

        ' With no text on the clipboard the handler does nothing, not even the message for a field
        ' without a text box.
        If Not Clipboard.GetDataObject() Is Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            '選択された項目名取得
            Dim myCtlMain As TextBox = myFocusedTxb()
            '貼付不可時メッセージ
            If myCtlMain Is Nothing Then
                'SIP有効時無効化
                Dim mySipFlg As Boolean         'SIP制御用フラグ
                mySipFlg = Me.InputPanel1.Enabled
                If mySipFlg = True Then
                    Me.InputPanel1.Enabled = False
                End If
                MessageBox.Show("この項目には貼付できません。")
                'SIP有効時有効化
                If mySipFlg = True Then
                    Me.InputPanel1.Enabled = True
                End If
            Else
                ' Replaces the current selection, or inserts at the caret, with the clipboard text
                ' requested as Unicode with conversion allowed.
                myCtlMain.SelectedText = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText, True)
            End If
        End If
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        ' Goes through the Closing handler, so unsaved changes still trigger the prompt.
        Me.Close()
    End Sub
End Class
