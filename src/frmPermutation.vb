' Bulk-edits the rows of tblPNDB in a SQL Server Compact database from a form with two tabs. The
' first tab replaces, deletes, prepends or appends text, or tag IDs, in one column; the second
' swaps, merges or splits the contents of two columns. Load fills the tag and option tables,
' builds the column-choice combo boxes from the display names in option row 1, and applies the
' stored font; the two SelectedIndexChanged handlers then show the controls each mode needs. The
' menu click maps the chosen display names back to column names, asks for confirmation, can copy
' the database file to a .bak, reads the rows with a data reader, issues one UPDATE per changed
' row and closes the form. The myInputChange flag is shared with the input panel's EnabledChanged
' handler, so code that toggles the panel itself can skip one automatic resize of TabControl1.
Imports System.Data.SqlServerCe
Imports System.ComponentModel

Public Class frmPermutation
    ''' <summary>
    ''' Read and then set back to True by InputPanel1_EnabledChanged. Code that is about to toggle
    ''' InputPanel1.Enabled sets it to False, so that one change leaves TabControl1's height alone.
    ''' </summary>
    Dim myInputChange As Boolean    'True:ｲﾝﾌﾟｯﾄﾊﾟﾈﾙの変更をTabControl1に反映する  False:反映しない

    '置換実行
    Private Sub mnuPermutation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPermutation.Click
        ' Runs the operation of the selected tab: it validates the choices, builds a confirmation
        ' text, offers a backup, then walks every matching row and writes changes back one UPDATE
        ' at a time. Every validation failure re-enables the input panel before Exit Sub, because
        ' the panel is hidden at the top of this method.
        Dim myBakFileName As String
        Dim myDataBaseName As String
        Dim myBefor As String
        Dim myAfter As String
        Dim myColumnName As String
        Dim myMsgText As String
        Dim myFlg As Integer
        Dim mySqlString As String

        'ｲﾝﾌﾟｯﾄﾊﾟﾈﾙの変更を自動反映しないために
        Dim myInputChangeFlg As Boolean
        ' The panel's state is saved so each early exit can restore it. myInputChange is set to
        ' False first, so hiding the panel does not resize TabControl1 while the message boxes are
        ' open.
        myInputChangeFlg = InputPanel1.Enabled
        If myInputChangeFlg Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If

        'データファイル名抽出
        myDataBaseName = Mid(myConStr, 15, Len(myConStr) - 16)
        'バックの拡張子を.bakに変更
        myBakFileName = Strings.Left(myDataBaseName, Len(myDataBaseName) - 3) & "bak"

        Dim myOpt As myPNDBDataSet.tblOptionRow
        ' Option row 1 holds the display names of the generic columns, which are the strings the
        ' combo boxes show; the Select Case statements below map them back to real column names.
        myOpt = MyPNDBDataSet.tblOption.FindByOptionID(1)
        ' Tab index 0 is the single-column replace page; any other tab runs the two-column
        ' rearrangement.
        If TabControl1.SelectedIndex = 0 Then   '置換
            If cmbKoumoku.Text = "" Then    '項目未入力?
                MessageBox.Show("項目を選択してください。")
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
                Exit Sub
            End If
            ' The cases are tested in order, so "タグ" and "メモ" win over a title display name with
            ' the same text. When two title names are equal, the lower-numbered column is chosen.
            Select Case cmbKoumoku.Text
                Case "タグ"
                    myColumnName = "Tag1"
                Case "メモ"
                    myColumnName = "Note1"
                Case myOpt.Title1Name
                    myColumnName = "Title1"
                Case myOpt.Title2Name
                    myColumnName = "Title2"
                Case myOpt.Title3Name
                    myColumnName = "Title3"
                Case myOpt.Title4Name
                    myColumnName = "Title4"
                Case myOpt.Title5Name
                    myColumnName = "Title5"
                Case myOpt.Title6Name
                    myColumnName = "Title6"
                Case myOpt.Title7Name
                    myColumnName = "Title7"
                Case myOpt.Title8Name
                    myColumnName = "Title8"
                Case Else
                    MessageBox.Show("項目を選択してください。")
                    If myInputChangeFlg Then
                        InputPanel1.Enabled = True
                    End If
                    Exit Sub
            End Select

            If cmbKoumoku.Text = "タグ" Then
                ' For the before-tag combo the ID "00000001" maps to an empty string, and for the
                ' after-tag combo "00000002" does; an empty value then selects the clear or add
                ' branch below.
                If cmbBeforTag.SelectedValue = "00000001" Then
                    myBefor = ""
                Else
                    ' A tag value is the tag ID followed by "/", and the pieces are matched and
                    ' concatenated in the column text in that form.
                    myBefor = cmbBeforTag.SelectedValue & "/"
                End If
                If cmbAfterTag.SelectedValue = "00000002" Then
                    myAfter = ""
                Else
                    myAfter = cmbAfterTag.SelectedValue & "/"
                End If
                ' myFlg encodes the operation for the row loop: 1 clears the column, 2 appends to
                ' the end, 3 prepends, 4 removes every occurrence and 5 replaces every occurrence.
                If myBefor = "" Then
                    If myAfter = "" Then
                        myMsgText = "登録されているタグを全て削除しますか？"
                        myFlg = 1
                    Else
                        myMsgText = "タグに「" & Trim(cmbAfterTag.Text) & "」を登録しますか？"
                        myFlg = 2
                    End If
                ElseIf myAfter = "" Then
                    myMsgText = "登録されているタグから「" & Trim(cmbBeforTag.Text) & "」を削除しますか？"
                    myFlg = 4
                Else
                    myMsgText = "タグに登録されている" & _
                                "「" & Trim(cmbBeforTag.Text) & "」を" & _
                                "「" & Trim(cmbAfterTag.Text) & "」に置換しますか？"
                    myFlg = 5
                End If
            Else
                ' Mono's boxes give LF alone for Enter; the code and the data use CR+LF.
                myBefor = Replace(Replace(txbBefor.Text, vbCrLf, vbLf), vbLf, vbCrLf)
                ' The two-step Replace turns every line break into CR+LF without doubling existing
                ' ones. For example, "a" CRLF "b" LF "c" becomes "a" CRLF "b" CRLF "c".
                myAfter = Replace(Replace(txbAfter.Text, vbCrLf, vbLf), vbLf, vbCrLf)
                If myBefor = "" Then
                    If myAfter = "" Then
                        myMsgText = "選択した項目の文字を全て削除しますか？"
                        myFlg = 1
                    ElseIf myAfter Like vbCrLf & "*" Then   '後の最初の改行より後の部分を末尾に追加する
                        myAfter = Mid(myAfter, Len(vbCrLf) + 1)
                        ' For example, an after-text of Enter followed by "abc" becomes "abc" once
                        ' the leading CR+LF is stripped and is appended to the end. An Enter alone
                        ' leaves nothing, which is rejected here.
                        If myAfter = "" Then
                            MessageBox.Show("選択した項目の末尾に追加する文字を入力してください。")
                            If myInputChangeFlg Then
                                InputPanel1.Enabled = True
                            End If
                            Exit Sub
                        End If
                        myMsgText = "選択した項目の末尾に「" & Replace(myAfter, vbCrLf, "<改行>") & "」を追加しますか？"
                        myFlg = 2
                    Else
                        ' Replacement text that does not start with a line break is put in front
                        ' of the existing value.
                        myMsgText = "選択した項目の先頭に「" & Replace(myAfter, vbCrLf, "<改行>") & "」を追加しますか？"
                        myFlg = 3
                    End If
                ElseIf myAfter = "" Then
                    myMsgText = "選択した項目の「" & Replace(myBefor, vbCrLf, "<改行>") & "」を削除しますか？"
                    myFlg = 4
                Else
                    myMsgText = "選択した項目の" & _
                                "「" & Replace(myBefor, vbCrLf, "<改行>") & "」を" & _
                                "「" & Replace(myAfter, vbCrLf, "<改行>") & "」に置換しますか？"
                    myFlg = 5
                End If
            End If

            ' The warning is appended after the message has been chosen, so every confirmation
            ' prompt ends with it.
            myMsgText = myMsgText & vbCrLf & "[はい]をクリックすると処理を実行し、元に戻せません。"

            ' The backup is offered before the final confirmation, so a copy can be made even if
            ' the user then answers No. Passing True to File.Copy overwrites an existing .bak
            ' file.
            If MsgBox("置換を実行する前のデータファイルをバックアップしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                System.IO.File.Copy(myDataBaseName, myBakFileName, True)
                MessageBox.Show("バックアップをとりました。" & vbCrLf & _
                                "バックアップファイルは、｢" & myBakFileName & "｣です。")
            End If

            If MsgBox(myMsgText, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim cn As SqlCeConnection
                Dim cm As SqlCeCommand

                cn = New SqlCeConnection(myConStr)
                cm = cn.CreateCommand

                mySqlString = "SELECT PNDBID, " & myColumnName & " FROM tblPNDB"

                ' A non-empty form Tag is appended verbatim as a WHERE condition and restricts
                ' which rows are read and therefore updated.
                If Me.Tag <> "" Then
                    mySqlString = mySqlString & " WHERE " & Me.Tag
                End If

                cm.CommandText = mySqlString

                Dim dr As SqlCeDataReader
                Dim myRowNum As Integer
                Dim PNDBID As Integer
                Dim myText As String
                Dim myOldText As String

                cn.Open()
                dr = cm.ExecuteReader

                Cursor.Current = Cursors.WaitCursor

                myRowNum = 0
                ' Each UPDATE runs on its own as the reader advances, and myRowNum counts only
                ' rows that were actually written.
                Do Until dr.Read = False
                    PNDBID = dr.Item(0)
                    ' A NULL column is treated as empty text. The clear and append cases can then
                    ' write '' or the new text in its place.
                    If IsDBNull(dr.Item(1)) Then
                        myText = ""
                    Else
                        myText = dr.Item(1)
                    End If

                    myOldText = myText
                    Try
                        Select Case myFlg
                            Case 1  '削除
                                ' Rows that are already empty are skipped, so they are neither
                                ' written nor counted.
                                If myText = "" Then
                                Else
                                    myText = ""
                                    cm.CommandText = "UPDATE tblPNDB SET " & myColumnName & " = '" & mySqlText(myText) & "' WHERE PNDBID = " & PNDBID
                                    cm.ExecuteNonQuery()
                                    myRowNum = myRowNum + 1
                                End If
                            Case 2  '末尾追加
                                If cmbKoumoku.Text = "タグ" Then
                                    ' A tag is appended only when the column does not already
                                    ' contain it. For example, "12/" is added to "5/" to give
                                    ' "5/12/", but nothing is written when the text is already
                                    ' "5/12/".
                                    If myText Like "*" & myAfter & "*" Then
                                    Else
                                        myText = myText & myAfter
                                        cm.CommandText = "UPDATE tblPNDB SET " & myColumnName & " = '" & mySqlText(myText) & "' WHERE PNDBID = " & PNDBID
                                        cm.ExecuteNonQuery()
                                        myRowNum = myRowNum + 1
                                    End If
                                Else
                                    myText = myText & myAfter
                                    cm.CommandText = "UPDATE tblPNDB SET " & myColumnName & " = '" & mySqlText(myText) & "' WHERE PNDBID = " & PNDBID
                                    cm.ExecuteNonQuery()
                                    myRowNum = myRowNum + 1
                                End If
                            Case 3  '先頭追加
                                ' Prepending writes every row, including empty ones, so the count
                                ' equals the number of rows read, minus any rows that fail.
                                myText = myAfter & myText
                                cm.CommandText = "UPDATE tblPNDB SET " & myColumnName & " = '" & mySqlText(myText) & "' WHERE PNDBID = " & PNDBID
                                cm.ExecuteNonQuery()
                                myRowNum = myRowNum + 1
                            Case 4, 5   '削除、全置換
                                ' Flags 4 and 5 share code: Replace changes every occurrence, and
                                ' an empty myAfter removes it. For example, replacing "ab" with
                                ' "x" in "abcab" gives "xcx"; rows without a match are skipped.
                                If InStr(myText, myBefor) > 0 Then
                                    myText = Replace(myText, myBefor, myAfter)
                                    cm.CommandText = "UPDATE tblPNDB SET " & myColumnName & " = '" & mySqlText(myText) & "' WHERE PNDBID = " & PNDBID
                                    cm.ExecuteNonQuery()
                                    myRowNum = myRowNum + 1
                                End If
                        End Select
                    Catch ex As Exception
                        ' The prompt shows at most the first 30 characters of the row's value
                        ' before the change, or a blank marker.
                        If myOldText = "" Then
                            myOldText = "｢(空欄)｣"
                        Else
                            myOldText = "｢" & Strings.Left(myOldText, 30) & "｣"
                        End If
                        If MsgBox("このデータに不適切な文字が含まれているためエラーが発生しました。(" & myRowNum.ToString & "件処理済)" & vbCrLf & _
                                  "このデータの処理を中止し、次のデータから処理を続行しますか？" & vbCrLf & vbCrLf & _
                                  myOldText, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            ' Answering No stops the loop. Rows updated before the error keep
                            ' their changes, and the processed count shown reflects them.
                            Exit Do
                        End If
                    End Try
                Loop

                Cursor.Current = Cursors.Default
                MessageBox.Show(myRowNum.ToString & "件処理しました。")
                ' The shared edit flag is set only when at least one row changed.
                If myRowNum > 0 Then
                    myPubPNDBEdit = True
                End If

                ' The reader is closed before its connection. The form then closes whether the
                ' loop finished or was stopped.
                dr.Close()
                cn.Close()
                dr.Dispose()
                cm.Dispose()
                cn.Dispose()
                Me.Close()
            Else
                ' When the user declines, the form stays open and the panel hidden at the top is
                ' shown again.
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
            End If
        Else    '項目の並べ替え
            Dim myDate1 As Boolean
            Dim myDate2 As Boolean
            Dim myKoumoku1 As String
            Dim myKoumoku2 As String

            myDate1 = False
            myDate2 = False
            ' The delimiter is normalized to CR+LF in the text box itself, so Enter typed as LF
            ' alone passes the split check below and matches stored line breaks.
            txbKugiriText.Text = Replace(Replace(txbKugiriText.Text, vbCrLf, vbLf), vbLf, vbCrLf)

            If cmbKoumoku1.Text = "" Or cmbKoumoku2.Text = "" Then
                MessageBox.Show("項目を選択してください。")
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
                Exit Sub
            End If
            ' Choosing the same display name twice is refused, because swapping, merging or
            ' splitting a column with itself is meaningless.
            If cmbKoumoku1.Text = cmbKoumoku2.Text Then
                MessageBox.Show("同じ項目が選択されています。")
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
                Exit Sub
            End If

            ' The date columns are tested first and set myDate1. The memo column maps to Note1;
            ' the tag column is not offered here.
            Select Case cmbKoumoku1.Text
                Case myOpt.DateTime1Name
                    myKoumoku1 = "DateTime1"
                    myDate1 = True
                Case myOpt.DateTime2Name
                    myKoumoku1 = "DateTime2"
                    myDate1 = True
                Case myOpt.DateTime3Name
                    myKoumoku1 = "DateTime3"
                    myDate1 = True
                Case myOpt.Title1Name
                    myKoumoku1 = "Title1"
                Case myOpt.Title2Name
                    myKoumoku1 = "Title2"
                Case myOpt.Title3Name
                    myKoumoku1 = "Title3"
                Case myOpt.Title4Name
                    myKoumoku1 = "Title4"
                Case myOpt.Title5Name
                    myKoumoku1 = "Title5"
                Case myOpt.Title6Name
                    myKoumoku1 = "Title6"
                Case myOpt.Title7Name
                    myKoumoku1 = "Title7"
                Case myOpt.Title8Name
                    myKoumoku1 = "Title8"
                Case "メモ"
                    myKoumoku1 = "Note1"
                Case Else
                    MessageBox.Show("項目を選択してください。")
                    If myInputChangeFlg Then
                        InputPanel1.Enabled = True
                    End If
                    Exit Sub
            End Select
            Select Case cmbKoumoku2.Text
                Case myOpt.DateTime1Name
                    myKoumoku2 = "DateTime1"
                    myDate2 = True
                Case myOpt.DateTime2Name
                    myKoumoku2 = "DateTime2"
                    myDate2 = True
                Case myOpt.DateTime3Name
                    myKoumoku2 = "DateTime3"
                    myDate2 = True
                Case myOpt.Title1Name
                    myKoumoku2 = "Title1"
                Case myOpt.Title2Name
                    myKoumoku2 = "Title2"
                Case myOpt.Title3Name
                    myKoumoku2 = "Title3"
                Case myOpt.Title4Name
                    myKoumoku2 = "Title4"
                Case myOpt.Title5Name
                    myKoumoku2 = "Title5"
                Case myOpt.Title6Name
                    myKoumoku2 = "Title6"
                Case myOpt.Title7Name
                    myKoumoku2 = "Title7"
                Case myOpt.Title8Name
                    myKoumoku2 = "Title8"
                Case "メモ"
                    myKoumoku2 = "Note1"
                Case Else
                    MessageBox.Show("項目を選択してください。")
                    If myInputChangeFlg Then
                        InputPanel1.Enabled = True
                    End If
                    Exit Sub
            End Select
            ' A date column can only be paired with another date column, and a text column only
            ' with a text column, because the row loop formats dates as text and writes them back
            ' as string literals.
            If myDate1 <> myDate2 Then
                MessageBox.Show("日時項目と文字項目の間での内容の入れ替えはできません。")
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
                Exit Sub
            End If

            Select Case cmbSyubetu.Text
                Case "入替"
                    myMsgText = "｢" & cmbKoumoku1.Text & "｣と" & _
                                "｢" & cmbKoumoku2.Text & "｣のデータを入れ替えますか？"
                Case "結合"
                    If cmbAddPosition.Text = "" Then
                        MessageBox.Show("追加位置を入力してください。")
                        If myInputChangeFlg Then
                            InputPanel1.Enabled = True
                        End If
                        Exit Sub
                    End If
                    myMsgText = "｢" & cmbKoumoku1.Text & "｣の" & cmbAddPosition.Text & "に｢" & _
                                       cmbKoumoku2.Text & "｣のデータを追加しますか。" & vbCrLf & _
                                "｢" & cmbKoumoku2.Text & "｣のデータは削除されます。"
                Case "分割"
                    ' The delimiter must be exactly one character, or the two-character CR+LF. An
                    ' empty delimiter is therefore refused for splitting, but merging accepts any
                    ' delimiter, including an empty one.
                    If Not (txbKugiriText.Text = vbCrLf) Then
                        If Len(txbKugiriText.Text) <> 1 Then
                            MessageBox.Show("区切文字は1文字だけ入力してください。")
                            If myInputChangeFlg Then
                                InputPanel1.Enabled = True
                            End If
                            Exit Sub
                        End If
                    End If
                    If cmbAddPosition.Text = "" Then
                        MessageBox.Show("分割先入力に入力してください。")
                        If myInputChangeFlg Then
                            InputPanel1.Enabled = True
                        End If
                        Exit Sub
                    End If
                    ' The confirmation text names the destination column and says which part of
                    ' the value it receives.
                    myMsgText = "｢" & cmbKoumoku1.Text & "｣のデータを" & _
                                "｢" & cmbKoumoku1.Text & "｣と" & _
                                "｢" & cmbKoumoku2.Text & "｣に分割しますか。" & vbCrLf & _
                                "｢" & cmbKoumoku2.Text & "｣には、" & cmbAddPosition.Text & "のデータが上書きされます。"
                Case Else
                    MessageBox.Show("変換種別を選択してください。")
                    If myInputChangeFlg Then
                        InputPanel1.Enabled = True
                    End If
                    Exit Sub
            End Select

            ' As on the first tab, the backup is offered before the confirmation and overwrites an
            ' existing .bak.
            If MsgBox("置換を実行する前のデータファイルをバックアップしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                System.IO.File.Copy(myDataBaseName, myBakFileName, True)
                MessageBox.Show("バックアップをとりました。" & vbCrLf & _
                                "バックアップファイルは、｢" & myBakFileName & "｣です。")
            End If

            If MsgBox(myMsgText, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim cn2 As SqlCeConnection
                Dim cm2 As SqlCeCommand

                cn2 = New SqlCeConnection(myConStr)
                cm2 = cn2.CreateCommand

                ' Both columns are read in one query, and the WHERE condition from the form Tag
                ' applies here too.
                mySqlString = "SELECT PNDBID, " & myKoumoku1 & ", " & myKoumoku2 & " FROM tblPNDB"

                If Me.Tag <> "" Then
                    mySqlString = mySqlString & " WHERE " & Me.Tag
                End If

                cm2.CommandText = mySqlString

                Dim dr As SqlCeDataReader
                Dim myRowNum As Integer
                Dim PNDBID As Integer
                Dim myText As String
                Dim myText1 As String
                Dim myText2 As String
                Dim myKugiri As Integer
                Dim myOldText1 As String
                Dim myOldText2 As String

                cn2.Open()
                dr = cm2.ExecuteReader

                Cursor.Current = Cursors.WaitCursor

                myRowNum = 0
                ' The old-value variables are reset for each row, so an error prompt shows only
                ' the current row's values.
                Do Until dr.Read = False
                    PNDBID = dr.Item(0)
                    myText1 = ""
                    myText2 = ""
                    myOldText1 = ""
                    myOldText2 = ""

                    Try
                        Select Case cmbSyubetu.Text
                            Case "入替"
                                ' Swap cases: if both values are NULL nothing is written; if only
                                ' one is NULL the other value moves across and its source is set
                                ' to Null; if both are present and equal the row is skipped.
                                If IsDBNull(dr.Item(1)) Then
                                    If IsDBNull(dr.Item(2)) Then
                                    Else
                                        If myDate2 Then
                                            ' A date is written as text in the form month/day/year
                                            ' hours:minutes:seconds, and the database converts the
                                            ' string literal back when it stores it.
                                            myText2 = Format(dr.Item(2), "M/d/yyyy H:mm:ss")
                                        Else
                                            myText2 = dr.Item(2)
                                        End If
                                        myOldText2 = myText2
                                        cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText2) & "', " & myKoumoku2 & " = Null WHERE " & "PNDBID = " & PNDBID
                                        cm2.ExecuteNonQuery()
                                        myRowNum = myRowNum + 1
                                    End If
                                Else
                                    If myDate1 Then
                                        myText1 = Format(dr.Item(1), "M/d/yyyy H:mm:ss")
                                    Else
                                        myText1 = dr.Item(1)
                                    End If
                                    myOldText1 = myText1
                                    If IsDBNull(dr.Item(2)) Then
                                        cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = Null, " & myKoumoku2 & " = '" & mySqlText(myText1) & "' WHERE " & "PNDBID = " & PNDBID
                                        cm2.ExecuteNonQuery()
                                        myRowNum = myRowNum + 1
                                    Else
                                        If myDate2 Then
                                            myText2 = Format(dr.Item(2), "M/d/yyyy H:mm:ss")
                                        Else
                                            myText2 = dr.Item(2)
                                        End If
                                        myOldText2 = myText2
                                        ' Equal values are skipped, so the count includes only
                                        ' rows whose contents really changed.
                                        If myText1 = myText2 Then
                                        Else
                                            cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText2) & "', " & myKoumoku2 & " = '" & mySqlText(myText1) & "' WHERE " & "PNDBID = " & PNDBID
                                            cm2.ExecuteNonQuery()
                                            myRowNum = myRowNum + 1
                                        End If
                                    End If
                                End If
                            Case "結合"
                                ' NULL and empty values are both treated as "". Every row is
                                ' written and counted, and the second column is always left as ''.
                                If IsDBNull(dr.Item(1)) OrElse dr.Item(1) = "" Then
                                    myText1 = ""
                                Else
                                    myText1 = dr.Item(1)
                                End If
                                myOldText1 = myText1
                                If IsDBNull(dr.Item(2)) OrElse dr.Item(2) = "" Then
                                    myText2 = ""
                                Else
                                    myText2 = dr.Item(2)
                                End If
                                myOldText2 = myText2
                                ' With "先頭" the second value and the delimiter go in front. For
                                ' example, "abc" and "xyz" with "/" give "xyz/abc", and with "末尾"
                                ' they give "abc/xyz". The delimiter is inserted even when one
                                ' side is empty.
                                If cmbAddPosition.Text = "先頭" Then
                                    cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText2 & txbKugiriText.Text & _
                                                      myText1) & "', " & myKoumoku2 & " = '' WHERE " & "PNDBID = " & PNDBID
                                Else
                                    cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText1 & txbKugiriText.Text & _
                                                      myText2) & "', " & myKoumoku2 & " = '' WHERE " & "PNDBID = " & PNDBID
                                End If
                                cm2.ExecuteNonQuery()
                                myRowNum = myRowNum + 1
                            Case "分割"
                                If Not IsDBNull(dr.Item(1)) Then  '日時項目は結合できない
                                    If dr.Item(1) = "" Then
                                    Else
                                        myText = dr.Item(1)
                                        myOldText1 = myText
                                        ' The split happens at the first delimiter only. For
                                        ' example, "abc/def/g" with "/" gives position 4, so the
                                        ' first part is "abc" and the second is "def/g"; Len
                                        ' handles the two-character CR+LF case.
                                        myKugiri = InStr(1, myText, txbKugiriText.Text)
                                        If myKugiri = 0 Then
                                            ' Without a delimiter the whole value is the first
                                            ' part and the second part is empty, so the
                                            ' destination column is overwritten with ''.
                                            myText1 = myText
                                            myText2 = ""
                                        Else
                                            myText1 = Strings.Left(myText, myKugiri - 1)
                                            myText2 = Mid(myText, myKugiri + Len(txbKugiriText.Text))
                                        End If
                                        ' With "区切前" the destination column receives the part
                                        ' before the delimiter and the source keeps the part after
                                        ' it; otherwise the source keeps the front part and the
                                        ' destination gets the rest.
                                        If cmbAddPosition.Text = "区切前" Then
                                            cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText2) & "', " & _
                                                              myKoumoku2 & " = '" & mySqlText(myText1) & "' WHERE " & "PNDBID = " & PNDBID
                                        Else
                                            cm2.CommandText = "UPDATE tblPNDB SET " & myKoumoku1 & " = '" & mySqlText(myText1) & "', " & _
                                                              myKoumoku2 & " = '" & mySqlText(myText2) & "' WHERE " & "PNDBID = " & PNDBID
                                        End If
                                        cm2.ExecuteNonQuery()
                                        myRowNum = myRowNum + 1
                                    End If
                                End If
                        End Select
                    Catch ex As Exception
                        If myOldText1 = "" Then
                            myOldText1 = "　" & cmbKoumoku1.Text & "｢(空欄)｣"
                        Else
                            myOldText1 = "　" & cmbKoumoku1.Text & "｢" & Strings.Left(myOldText1, 30) & "｣"
                        End If
                        If myOldText2 = "" Then
                            myOldText2 = "　" & cmbKoumoku2.Text & "｢(空欄)｣"
                        Else
                            myOldText2 = "　" & cmbKoumoku2.Text & "｢" & Strings.Left(myOldText2, 30) & "｣"
                        End If

                        If MsgBox("このデータに不適切な文字が含まれているためエラーが発生しました。(" & myRowNum.ToString & "件処理済)" & vbCrLf & _
                                  "このデータの処理を中止し、次のデータから処理を続行しますか？" & vbCrLf & vbCrLf & _
                                  myOldText1 & vbCrLf & myOldText2, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Exit Do
                        End If
                    End Try
                Loop

                Cursor.Current = Cursors.Default
                MessageBox.Show(myRowNum.ToString & "件処理しました。")
                If myRowNum > 0 Then
                    myPubPNDBEdit = True
                End If

                ' After a swap the display names can be swapped too. Pairs that include memo are
                ' excluded, because memo has no name field in the option row.
                Try
                    If cmbSyubetu.Text = "入替" AndAlso cmbKoumoku1.Text <> "メモ" AndAlso _
                       cmbKoumoku2.Text <> "メモ" Then
                        If MsgBox("項目名を入れ替えますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            myOpt.BeginEdit()
                            ' Each column gets the other column's display name; the second Select
                            ' assigns the opposite direction.
                            Select Case myKoumoku1
                                Case "DateTime1"
                                    myOpt.DateTime1Name = cmbKoumoku2.Text
                                Case "DateTime2"
                                    myOpt.DateTime2Name = cmbKoumoku2.Text
                                Case "DateTime3"
                                    myOpt.DateTime3Name = cmbKoumoku2.Text
                                Case "Title1"
                                    myOpt.Title1Name = cmbKoumoku2.Text
                                Case "Title2"
                                    myOpt.Title2Name = cmbKoumoku2.Text
                                Case "Title3"
                                    myOpt.Title3Name = cmbKoumoku2.Text
                                Case "Title4"
                                    myOpt.Title4Name = cmbKoumoku2.Text
                                Case "Title5"
                                    myOpt.Title5Name = cmbKoumoku2.Text
                                Case "Title6"
                                    myOpt.Title6Name = cmbKoumoku2.Text
                                Case "Title7"
                                    myOpt.Title7Name = cmbKoumoku2.Text
                                Case "Title8"
                                    myOpt.Title8Name = cmbKoumoku2.Text
                            End Select

                            Select Case myKoumoku2
                                Case "DateTime1"
                                    myOpt.DateTime1Name = cmbKoumoku1.Text
                                Case "DateTime2"
                                    myOpt.DateTime2Name = cmbKoumoku1.Text
                                Case "DateTime3"
                                    myOpt.DateTime3Name = cmbKoumoku1.Text
                                Case "Title1"
                                    myOpt.Title1Name = cmbKoumoku1.Text
                                Case "Title2"
                                    myOpt.Title2Name = cmbKoumoku1.Text
                                Case "Title3"
                                    myOpt.Title3Name = cmbKoumoku1.Text
                                Case "Title4"
                                    myOpt.Title4Name = cmbKoumoku1.Text
                                Case "Title5"
                                    myOpt.Title5Name = cmbKoumoku1.Text
                                Case "Title6"
                                    myOpt.Title6Name = cmbKoumoku1.Text
                                Case "Title7"
                                    myOpt.Title7Name = cmbKoumoku1.Text
                                Case "Title8"
                                    myOpt.Title8Name = cmbKoumoku1.Text
                            End Select
                            myOpt.EndEdit()

                            ' The TableAdapter update persists the renamed option row, and the
                            ' grid's flag is set so it can pick up the new names.
                            TblOptionTableAdapter.Update(MyPNDBDataSet.tblOption)
                            frmGrid.myOptionEdit = True
                        End If
                    End If
                Catch ex As Exception
                    ' A failure while renaming is only reported; the row updates made above are
                    ' not affected by it.
                    MessageBox.Show(ex.Message)
                End Try

                ' Cleanup follows the same order as on the first tab: reader, connection, then the
                ' disposals, before the form closes.
                dr.Close()
                cn2.Close()
                dr.Dispose()
                cm2.Dispose()
                cn2.Dispose()
                Me.Close()
            Else
                If myInputChangeFlg Then
                    InputPanel1.Enabled = True
                End If
            End If
        End If
    End Sub

    'SQL文の文字列リテラルに埋め込む値の単一引用符を重ねる
    Private Function mySqlText(ByVal myText As String) As String
        ' For example, it's becomes it''s, so the value stays one literal inside the quotes that
        ' the UPDATE statements put around it.
        Return Replace(myText, "'", "''")
    End Function

    '画面表示時の初期設定
    Private Sub frmPermutation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ﾃﾞｰﾀｾｯﾄ設定
        Me.TblTagTableAdapter.Connection.ConnectionString = myConStr
        ' Both adapters are pointed at myConStr before filling, so the lists come from the same
        ' database file that the menu action updates and backs up.
        Me.TblOptionTableAdapter.Connection.ConnectionString = myConStr

        'ﾃﾞｰﾀ読込
        Me.TblTagTableAdapter.FillBySort(Me.MyPNDBDataSet.tblTag)
        ' The tag table fills the two tag combos through their binding sources, and the option
        ' table supplies the display names and font used below.
        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)

        'ﾀｸ名選択ｺﾝﾎﾞﾎﾞｯｸｽの作成
        TblTagBeforBindingSource.Filter = "TagID <> '00000002'"
        ' Each tag list hides the ID that only the other list's check in the menu click treats
        ' specially, so the before list never offers "00000002" and the after list never offers
        ' "00000001".
        TblTagAfterBindingSource.Filter = "TagID <> '00000001'"
        ' Mono's combos do not follow their binding sources to the first row after the fill.
        cmbBeforTag.SelectedIndex = TblTagBeforBindingSource.Position
        cmbAfterTag.SelectedIndex = TblTagAfterBindingSource.Position

        '項目選択ｺﾝﾎﾞﾎﾞｯｸｽの作成
        Dim myOpt As myPNDBDataSet.tblOptionRow
        ' Everything below depends on option row 1; if it is missing, the combos keep their
        ' designer contents and the default font.
        myOpt = MyPNDBDataSet.tblOption.FindByOptionID(1)
        If Not (myOpt Is Nothing) Then
            cmbKoumoku.Items.Clear()
            cmbKoumoku1.Items.Clear()
            cmbKoumoku2.Items.Clear()

            ' Columns whose display name is empty are left out. Date columns go only to the two
            ' rearrange combos, because the replace tab handles text only.
            If Not (myOpt.DateTime1Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.DateTime1Name)
                cmbKoumoku2.Items.Add(myOpt.DateTime1Name)
            End If
            If Not (myOpt.DateTime2Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.DateTime2Name)
                cmbKoumoku2.Items.Add(myOpt.DateTime2Name)
            End If
            If Not (myOpt.DateTime3Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.DateTime3Name)
                cmbKoumoku2.Items.Add(myOpt.DateTime3Name)
            End If
            If Not (myOpt.Title1Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title1Name)
                cmbKoumoku1.Items.Add(myOpt.Title1Name)
                cmbKoumoku2.Items.Add(myOpt.Title1Name)
            End If
            If Not (myOpt.Title2Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title2Name)
                cmbKoumoku1.Items.Add(myOpt.Title2Name)
                cmbKoumoku2.Items.Add(myOpt.Title2Name)
            End If
            If Not (myOpt.Title3Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title3Name)
                cmbKoumoku1.Items.Add(myOpt.Title3Name)
                cmbKoumoku2.Items.Add(myOpt.Title3Name)
            End If
            If Not (myOpt.Title4Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title4Name)
                cmbKoumoku1.Items.Add(myOpt.Title4Name)
                cmbKoumoku2.Items.Add(myOpt.Title4Name)
            End If
            If Not (myOpt.Title5Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title5Name)
                cmbKoumoku1.Items.Add(myOpt.Title5Name)
                cmbKoumoku2.Items.Add(myOpt.Title5Name)
            End If
            If Not (myOpt.Title6Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title6Name)
                cmbKoumoku1.Items.Add(myOpt.Title6Name)
                cmbKoumoku2.Items.Add(myOpt.Title6Name)
            End If
            If Not (myOpt.Title7Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title7Name)
                cmbKoumoku1.Items.Add(myOpt.Title7Name)
                cmbKoumoku2.Items.Add(myOpt.Title7Name)
            End If
            If Not (myOpt.Title8Name = "") Then
                cmbKoumoku.Items.Add(myOpt.Title8Name)
                cmbKoumoku1.Items.Add(myOpt.Title8Name)
                cmbKoumoku2.Items.Add(myOpt.Title8Name)
            End If

            ' Memo and tag are added only to the replace combo. The rearrange combos get memo
            ' later from cmbSyubetu_SelectedIndexChanged, and never get tags.
            cmbKoumoku.Items.Add("メモ")
            cmbKoumoku.Items.Add("タグ")

            Dim myFontName As String
            Dim myFontSize As Integer
            ' An empty font name falls back to the MS P Gothic face and a size of 0 falls back to
            ' 9, so the Font constructor always gets usable values.
            If myOpt.FontName1 = "" Then
                myFontName = "ＭＳ Ｐゴシック"
            Else
                myFontName = myOpt.FontName1
            End If
            If myOpt.FontSize1 = 0 Then
                myFontSize = 9
            Else
                myFontSize = myOpt.FontSize1
            End If

            ' The font is applied to every control on the first two tab pages except buttons, with
            ' bold or italic chosen by the stored style text and regular style otherwise.
            For i As Integer = 0 To 1
                For Each c As Control In Me.TabControl1.TabPages(i).Controls
                    If Not (c.GetType Is GetType(Button)) And _
                       Not (c.GetType Is GetType(MainMenu)) Then
                        Select Case myOpt.FontStile1
                            Case "太字"
                                c.Font = New System.Drawing.Font(myFontName, myFontSize, FontStyle.Bold)
                            Case "斜体"
                                c.Font = New System.Drawing.Font(myFontName, myFontSize, FontStyle.Italic)
                            Case Else
                                c.Font = New System.Drawing.Font(myFontName, myFontSize, FontStyle.Regular)
                        End Select
                    End If
                Next
            Next
        End If

        'ｲﾝﾌﾟｯﾄﾊﾟﾈﾙの変更を自動反映しないために
        If myPubSipAuto Then
            ' With automatic input panel display on, the panel is shown with myInputChange False,
            ' so the event handler skips its resize; myScreenChange below sizes TabControl1
            ' instead.
            myInputChange = False
            InputPanel1.Enabled = True
        Else
            myInputChange = True
        End If
        ' An explicit resize is needed here because the EnabledChanged handler either skipped its
        ' resize or was never raised.
        myScreenChange()
    End Sub

    'TabControl1のサイズを画面ｻｲｽﾞに合わせ変更 入力パネルは全体の画面から排除し使用可能パネルのみをTabControl1に割り当てる
    Private Sub myScreenChange()
        ' TabControl1 always spans the full width. When the input panel is up, its height is taken
        ' from the client area, so the panel does not cover the controls.
        Me.TabControl1.Width = Me.ClientSize.Width
        If Me.InputPanel1.Enabled Then
            Me.TabControl1.Height = Me.ClientSize.Height - Me.InputPanel1.Bounds.Height
        Else
            Me.TabControl1.Height = Me.ClientSize.Height
        End If
    End Sub

    '終了時の処理
    Private Sub frmPermutation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The panel is hidden with the handler's resize suppressed, because the form is closing
        ' and does not need a new layout.
        If InputPanel1.Enabled Then     '入力パネルは消して終了
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        ' The panel component is disposed here, after it has been hidden.
        InputPanel1.Dispose()
    End Sub

    '入力パネル表示エリア変更時の処理
    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' Resizes only for panel changes that code has not announced; the announced change is
        ' skipped once and the flag is set back to True for later ones.
        If myInputChange Then
            If Me.InputPanel1.Enabled Then
                Me.TabControl1.Height = Me.ClientSize.Height - Me.InputPanel1.Bounds.Height
            Else
                Me.TabControl1.Height = Me.ClientSize.Height
            End If
        Else
            myInputChange = True
        End If
    End Sub

    '戻るメニュー
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    'フォーカスのあるコントロールがないときは無条件にコントロールの編集モードを抜け、Nothingを返す
    '　そうでない場合はフォーカスのある textbox オブジェクトを返す。
    Private Function myFocusedTxb() As TextBox
        ' Returns the focused TextBox on either tab page, or Nothing when the focused control is
        ' not a TextBox or nothing on those pages has focus.
        Dim myTxb As TextBox
        myTxb = Nothing
        For myId As Integer = 0 To 1
            For Each myC As Control In Me.TabControl1.TabPages(myId).Controls
                If myC.Focused Then     'フォーカスがある項目へ
                    ' A focused control that is not a TextBox ends the scan of that page with
                    ' Nothing, because the editing menus below cannot work on it.
                    If Not myC.GetType Is GetType(TextBox) Then
                        '　フォーカスのある要素は値は変更できない
                        Exit For
                    End If
                    myTxb = myC
                    Exit For
                End If
            Next
        Next
        Return myTxb
    End Function

    'すべて選択 フォーカスあれば全文選択
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Dim myTxb As TextBox
        myTxb = myFocusedTxb()
        If myTxb Is Nothing Then
            ' myMsg is used instead of MessageBox.Show so the input panel is hidden while the
            ' message shows and restored afterwards.
            myMsg("この項目では選択できません。")
            Exit Sub
        End If
        myTxb.SelectAll()
    End Sub

    '複写 フォーカスある文字列を複写
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Dim myTxb As TextBox
        myTxb = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目では複写できません。")
            Exit Sub
        End If
        ' Copies only the selection; an empty selection puts an empty string on the clipboard.
        Clipboard.SetDataObject(myTxb.SelectedText)
    End Sub

    '切取 フォーカスある文字列を切取
    Private Sub mnuCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        Dim myTxb As TextBox
        myTxb = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目では切取できません。")
            Exit Sub
        End If
        ' Without a selection nothing is cut, so the clipboard keeps its previous contents.
        If Not myTxb.SelectionLength > 0 Then
            Exit Sub
        End If
        Clipboard.SetDataObject(myTxb.SelectedText)
        myTxb.SelectedText = ""
    End Sub

    '貼付 フォーカスあれば文字列を貼付
    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        Dim myTxb As TextBox
        ' Paste does nothing unless the clipboard holds text. The check comes before the focus
        ' test, so an empty clipboard produces no message.
        If Clipboard.GetDataObject Is Nothing OrElse Not Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            Exit Sub
        End If
        myTxb = myFocusedTxb()
        If myTxb Is Nothing Then
            myMsg("この項目には貼付できません。")
            Exit Sub
        End If
        ' The text is requested as Unicode with conversion allowed, and it replaces the current
        ' selection or is inserted at the caret.
        myTxb.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.UnicodeText, True)
    End Sub

    '変換種別変更時の処理
    Private Sub cmbSyubetu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyubetu.SelectedIndexChanged
        Dim myOpt As myPNDBDataSet.tblOptionRow

        ' Rebuilds both rearrange combos whenever the operation type changes, so each list offers
        ' only columns that fit the chosen operation.
        myOpt = MyPNDBDataSet.tblOption.FindByOptionID(1)
        If Not (myOpt Is Nothing) Then
            cmbKoumoku1.Items.Clear()
            cmbKoumoku2.Items.Clear()

            ' Date columns are listed only for swap; merge and split work on text values and get
            ' memo instead.
            If Me.cmbSyubetu.Text = "入替" Then
                If Not (myOpt.DateTime1Name = "") Then
                    cmbKoumoku1.Items.Add(myOpt.DateTime1Name)
                    cmbKoumoku2.Items.Add(myOpt.DateTime1Name)
                End If
                If Not (myOpt.DateTime2Name = "") Then
                    cmbKoumoku1.Items.Add(myOpt.DateTime2Name)
                    cmbKoumoku2.Items.Add(myOpt.DateTime2Name)
                End If
                If Not (myOpt.DateTime3Name = "") Then
                    cmbKoumoku1.Items.Add(myOpt.DateTime3Name)
                    cmbKoumoku2.Items.Add(myOpt.DateTime3Name)
                End If
            End If
            If Not (myOpt.Title1Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title1Name)
                cmbKoumoku2.Items.Add(myOpt.Title1Name)
            End If
            If Not (myOpt.Title2Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title2Name)
                cmbKoumoku2.Items.Add(myOpt.Title2Name)
            End If
            If Not (myOpt.Title3Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title3Name)
                cmbKoumoku2.Items.Add(myOpt.Title3Name)
            End If
            If Not (myOpt.Title4Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title4Name)
                cmbKoumoku2.Items.Add(myOpt.Title4Name)
            End If
            If Not (myOpt.Title5Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title5Name)
                cmbKoumoku2.Items.Add(myOpt.Title5Name)
            End If
            If Not (myOpt.Title6Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title6Name)
                cmbKoumoku2.Items.Add(myOpt.Title6Name)
            End If
            If Not (myOpt.Title7Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title7Name)
                cmbKoumoku2.Items.Add(myOpt.Title7Name)
            End If
            If Not (myOpt.Title8Name = "") Then
                cmbKoumoku1.Items.Add(myOpt.Title8Name)
                cmbKoumoku2.Items.Add(myOpt.Title8Name)
            End If

            ' Swap needs neither a delimiter nor a position, so those controls are hidden and the
            ' position list is emptied.
            If Me.cmbSyubetu.Text = "入替" Then
                Me.lblKugiriText.Visible = False
                Me.txbKugiriText.Visible = False
                Me.cmbAddPosition.Visible = False
                Me.lblAddPosition.Visible = False
                Me.lblKoumoku1.Text = "項目1"
                Me.lblKoumoku2.Text = "項目2"
                Me.lblAddPosition.Text = "　"
                cmbAddPosition.Items.Clear()
            Else
                cmbKoumoku1.Items.Add("メモ")
                cmbKoumoku2.Items.Add("メモ")

                Me.lblKugiriText.Visible = True
                Me.txbKugiriText.Visible = True
                Me.cmbAddPosition.Visible = True
                Me.lblAddPosition.Visible = True
                ' The position list is refilled for the chosen mode; its texts are the exact
                ' strings the row loop compares against.
                If Me.cmbSyubetu.Text = "結合" Then
                    Me.lblKoumoku1.Text = "追加先"
                    Me.lblKoumoku2.Text = "追加元"
                    Me.lblAddPosition.Text = "追加位置"
                    cmbAddPosition.Items.Clear()
                    cmbAddPosition.Items.Add("先頭")
                    cmbAddPosition.Items.Add("末尾")
                Else
                    Me.lblKoumoku1.Text = "分割元"
                    Me.lblKoumoku2.Text = "分割先"
                    Me.lblAddPosition.Text = "分割先入力"
                    cmbAddPosition.Items.Clear()
                    cmbAddPosition.Items.Add("区切前")
                    cmbAddPosition.Items.Add("区切後")
                End If
            End If

            ' The selections are cleared, so a choice left from the previous mode cannot carry
            ' over into the new lists.
            cmbKoumoku1.Text = ""
            cmbKoumoku2.Text = ""
        End If

    End Sub

    '項目変更時の処理
    Private Sub cmbKoumoku_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKoumoku.SelectedIndexChanged
        ' The tag operation picks tags from the two bound combos, and the other columns take free
        ' text from the two text boxes; only one pair is visible at a time.
        If Me.cmbKoumoku.Text = "タグ" Then
            Me.cmbBeforTag.Visible = True
            Me.cmbAfterTag.Visible = True
            Me.txbBefor.Visible = False
            Me.txbAfter.Visible = False
        Else
            Me.cmbBeforTag.Visible = False
            Me.cmbAfterTag.Visible = False
            Me.txbBefor.Visible = True
            Me.txbAfter.Visible = True
        End If
    End Sub

    '現在フォーカスがある入力パネル（Enabled = True）に表示を変えてメッセージを表示（図らずも入力パネルは全部消える）
    ' [入力パネルの終了時ユーザが[固定ボタン]で固定していたら値は保存されない]
    Private Sub myMsg(ByVal myMsgText As String)
        ' Hides the input panel while the message box is up and then shows it again. The hide is
        ' announced through myInputChange so TabControl1 keeps its height, and the re-show, which
        ' is not announced, restores the normal layout.
        Dim myInputChangeFlg As Boolean
        myInputChangeFlg = InputPanel1.Enabled
        If myInputChangeFlg Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        MessageBox.Show(myMsgText)
        If myInputChangeFlg Then
            InputPanel1.Enabled = True
        End If
    End Sub

End Class
