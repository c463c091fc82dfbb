' Shows the main data grid for the chosen database file and runs every menu action on it. On load
' it reads the key|value settings file next to the executable, opens the last data file or asks
' for one, and builds the grid's column styles and sort order from the single option row. Add,
' view, edit, replace, search and tag edits run in modal dialogs; when one reports a change
' through a flag, the grid tables are refilled. The current filter, tag choice, label text and row
' are then put back. The flag mycmbTagChangeSkip is raised around every programmatic tag change so
' the combo handler does not overwrite a filter. On close the same settings keys are written back,
' so the load and close key names must stay in step.
Imports System.Reflection
Imports System.IO


Public Class frmGrid

    ''' <summary>
    ''' Sort expression built by myOptionSettei, such as "DateTime1 DESC,Title2". Callers apply it
    ''' to the binding source afterwards. It is only rebuilt when an option row exists, so otherwise
    ''' it keeps its last value.
    ''' </summary>
    Private mySortText As String
    ''' <summary>
    ''' File name without extension of the open database. It is shown in lblFileName and saved as
    ''' DataFileName when the form closes.
    ''' </summary>
    Private myDataFileName As String
    ''' <summary>
    ''' While True, cbxTagSelect_SelectedIndexChanged does nothing. Code that sets the combo or
    ''' refills the tag table raises it first so the filter it sets itself is not replaced by
    ''' myFilter.
    ''' </summary>
    Public mycmbTagChangeSkip As Boolean
    ''' <summary>
    ''' Public so code outside this form can set it. mnuTagMaster_Click sets it to False before the
    ''' tag dialog and, if it is True afterwards, also refills tblPNDB.
    ''' </summary>
    Public myPNDBTagChange As Boolean
    ''' <summary>
    ''' Public flag reset before the replace dialog. If it is True afterwards, the column styles and
    ''' sort are rebuilt.
    ''' </summary>
    Public myOptionEdit As Boolean

    ''' <summary>
    ''' Reads myPNDB.ini line by line and applies each known key. Then it either opens the file
    ''' dialog (OpenOption 1) or loads the stored connection. Any exception in this block, including
    ''' a load failure, ends in the message that the last file was not found.
    ''' </summary>
    Private Sub frmGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before any file is loaded so the grid already fills the client area even when no
        ' file opens.
        Call myScreenChange()

        Dim myStrArray() As String
        Dim myReadString As String
        Dim myFile As System.IO.StreamReader
        Dim myEx As Exception

        Try
            ' Lets the combo's SelectedIndexChanged, raised while tags are filled, apply the tag
            ' filter normally.
            mycmbTagChangeSkip = False
            '環境ファイルがある場合
            If System.IO.File.Exists(myGetFilePath() & "myPNDB.ini") Then
                '環境ファイルを開く
                myFile = New System.IO.StreamReader(myGetFilePath() & "myPNDB.ini", System.Text.Encoding.GetEncoding("Shift-JIS"))

                '環境ファイルを読み込み
                myReadString = myFile.ReadLine()
                ' ReadLine returns Nothing at end of file, which ends the loop. The blank line
                ' written at close reads as "" and matches no key.
                While IsNothing(myReadString) = False
                    ' Splits on '|' so index 0 is the key and index 1 the value. For
                    ' "OpenOption|1", myStrArray(1) is "1". A known key with no '|' fails on index
                    ' 1 and goes to the Catch.
                    myStrArray = myReadString.Split("|"c)

                    ' Unknown keys are ignored, so extra or reordered lines do no harm.
                    Select Case myStrArray(0)
                        Case "ConnectionString"
                            '接続文字列設定
                            myConStr = myStrArray(1)
                        Case "DataFileName"
                            'データファイル名設定
                            myDataFileName = myStrArray(1)
                        Case "OpenOption"
                            'オープンオプション
                            myPubOpenOption = CByte(myStrArray(1))
                        Case "RegiKey"
                            'レジストリキー
                            myPubRegiKey = myStrArray(1)
                        Case "FontList"
                            'データグリッドフォント設定
                            myPubFontList = myStrArray(1)
                        Case "SipAuto"
                            'ソフトキーボードの自動表示
                            If myStrArray(1) = "Yes" Then
                                ' Only "Yes" changes the flag. "No" or any other value leaves it
                                ' as it was, and close writes "Yes" or "No" back.
                                myPubSipAuto = True
                            End If
                    End Select

                    myReadString = myFile.ReadLine()

                End While
                ' Closing before loading means the Catch path never runs with this reader still
                ' needed for more lines.
                myFile.Close()

                'データ情報が存在する場合、データ情報を表示させる
                If IsNothing(myConStr) = False AndAlso myConStr <> "" Then
                    'オープン時にあらかじめファイルオープンダイアログを表示させる場合
                    If myPubOpenOption = 1 Then
                        '閲覧、修正、追加、置換の処理時にファイルが開かれていない場合に
                        'ファイル選択ダイアログを表示
                        Cursor.Current = Cursors.Default
                        ' With option 1 the user picks the file at start-up, and myFileOpen
                        ' enables the menus itself on success.
                        Call myFileOpen()
                    Else
                        'オープン時前回使用したデータファイルを開く場合
                        Cursor.Current = Cursors.WaitCursor
                        ' If myLoad throws, the lines below are skipped and the menus stay as
                        ' designed. The Catch only shows the message and makes the grid visible
                        ' again, since myLoad hides it first.
                        Call myLoad()
                        ' Resets the option after one automatic load, so the close writes 0 unless
                        ' something sets it to 1 again.
                        myPubOpenOption = 0
                        'ファイルが正しく読み込めたときは各種メニュー選択を可能にする
                        cbxTagSelect.Enabled = True
                        mnuOption.Enabled = True
                        mnuTagMaster.Enabled = True
                        mnuAddNew.Enabled = True
                        mnuView.Enabled = True
                        mnuEdit.Enabled = True
                        mnuDel.Enabled = True
                        mnuDelAll.Enabled = True
                        mnuFunction.Enabled = True
                        mnuCompact.Enabled = True
                        'データグリッドを表示可能にする
                        TblPNDBDataGrid.Enabled = True
                        Cursor.Current = Cursors.Default
                    End If

                End If
            End If
        Catch myEx
            ' The grid is made visible because myLoad hides it at its start and may have thrown
            ' before showing it again.
            Cursor.Current = Cursors.Default
            MsgBox("前回使用したファイルが見つかりません。", vbOKOnly + vbExclamation)
            TblPNDBDataGrid.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Sizes the grid to the full client width and to the height left below its top. For example, a
    ''' client height of 300 with a grid top of 24 gives a height of 276.
    ''' </summary>
    Private Sub myScreenChange()

        'フォームの大きさに合わせてコントロールの大きさを調整

        TblPNDBDataGrid.Width = Me.ClientSize.Width
        ' Uses the grid's current top, so it must run again after the top changes, as
        ' myOptionSettei does.
        TblPNDBDataGrid.Height = Me.ClientSize.Height - TblPNDBDataGrid.Location.Y

    End Sub

    ''' <summary>
    ''' Points all three table adapters at myConStr and builds styles and sort through
    ''' myOptionSettei. It fills tags and grid rows, then applies the sort and shows the file name.
    ''' Callers clear the dataset tables first when switching files.
    ''' </summary>
    Private Sub myLoad()

        'データグリッドデータセット処理
        TblPNDBDataGrid.Visible = False

        'データバインディングソースのデータセットに
        '対象としたデータファイルを接続設定し抽出
        TblOptionTableAdapter.Connection.ConnectionString = myConStr
        ' All three adapters must share the connection string, because options, rows and tags are
        ' read from the same file.
        TblPNDBTableAdapter.Connection.ConnectionString = myConStr
        TblTagTableAdapter.Connection.ConnectionString = myConStr

        'オプション設定
        Call myOptionSettei()

        ' Tags are filled after the options so the combo has its list before the grid rows arrive.
        Call TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)
        ' Mono's combo does not follow the binding source to its first row after the fill.
        cbxTagSelect.SelectedIndex = TblTagBindingSource.Position

        ' The grid rows are filled only when the utility reports run time, not at design time.
        If myPNDBDataSetUtil.DesignerUtil.IsRunTime() = True Then
            Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)
        End If

        'DataGridに表示するデータのソート
        TblPNDBBindingSource.Sort = mySortText

        'タイトルにファイル名を表示
        lblFileName.Text = myDataFileName

        'データグリッドを表示する
        TblPNDBDataGrid.Visible = True

    End Sub

    ''' <summary>
    ''' Loads the option table and, if option row 1 exists, rebuilds the grid table style, fonts,
    ''' grid position and mySortText from it. Without that row nothing changes. Callers assign
    ''' mySortText to the binding source themselves after this returns.
    ''' </summary>
    Private Sub myOptionSettei()

        Dim myDataStyle As DataGridTableStyle
        Dim myTextColumnStyle As DataGridTextBoxColumn
        Dim myFontSize As Integer
        Dim myFontName As String
        Dim myRow As myPNDBDataSet.tblOptionRow

        ' Fills tblOption from the current connection, so myLoad must set the connection string
        ' before calling this.
        Call TblOptionTableAdapter.Fill(MyPNDBDataSet.tblOption)

        ' Only the row with OptionID 1 is used. Other option rows have no effect here.
        myRow = MyPNDBDataSet.tblOption.FindByOptionID(1)
        If myRow IsNot Nothing Then '前回の使用状況が正しく記録されていた場合

            'データグリッドテーブルスタイルの設定-----------------------------------------------
            myDataStyle = New DataGridTableStyle()
            ' The style applies only because its MappingName matches the list name the binding
            ' source exposes: tblPNDB on the device, the row type name under Mono.
            myDataStyle.MappingName = CType(TblPNDBBindingSource, System.ComponentModel.ITypedList).GetListName(Nothing)

            'ID列------------------------------------------------------
            myTextColumnStyle = New DataGridTextBoxColumn()
            ' Always added first with width 0, so PNDBID is column 0 but not visible. The menu
            ' handlers read column 0 through TblPNDBDataGrid.Item(row, 0) to get the record ID.
            myTextColumnStyle.MappingName = "PNDBID"
            myTextColumnStyle.HeaderText = "ID"
            myTextColumnStyle.Width = 0
            myTextColumnStyle.NullText = ""
            myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
            myTextColumnStyle.Dispose()

            '日時１列-------------------------------------------------
            If myRow.DateTime1Name <> "" AndAlso myRow.DateTime1Witdh > 0 Then
                ' A date column is shown only when its stored header is non-empty and its width is
                ' above 0. A header of "Date" with width 0 leaves the column out.
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "DateTime1"
                myTextColumnStyle.HeaderText = myRow.DateTime1Name
                myTextColumnStyle.Width = myRow.DateTime1Witdh
                ' "g" shows the value as a short date and short time.
                myTextColumnStyle.Format = "g"
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '日時２列-------------------------------------------------
            If myRow.DateTime2Name <> "" AndAlso myRow.DateTime2Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "DateTime2"
                myTextColumnStyle.HeaderText = myRow.DateTime2Name
                myTextColumnStyle.Width = myRow.DateTime2Witdh
                myTextColumnStyle.Format = "g"
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '日時３列-------------------------------------------------
            If myRow.DateTime3Name <> "" AndAlso myRow.DateTime3Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "DateTime3"
                myTextColumnStyle.HeaderText = myRow.DateTime3Name
                myTextColumnStyle.Width = myRow.DateTime3Witdh
                myTextColumnStyle.Format = "g"
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字１列-------------------------------------------------
            If myRow.Title1Name <> "" AndAlso myRow.Title1Witdh > 0 Then
                ' The eight title columns follow the same rule as the date columns. Their order in
                ' the grid is fixed: dates 1 to 3, then titles 1 to 8.
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title1"
                myTextColumnStyle.HeaderText = myRow.Title1Name
                myTextColumnStyle.Width = myRow.Title1Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字２列-------------------------------------------------
            If myRow.Title2Name <> "" AndAlso myRow.Title2Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title2"
                myTextColumnStyle.HeaderText = myRow.Title2Name
                myTextColumnStyle.Width = myRow.Title2Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字３列-------------------------------------------------
            If myRow.Title3Name <> "" AndAlso myRow.Title3Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title3"
                myTextColumnStyle.HeaderText = myRow.Title3Name
                myTextColumnStyle.Width = myRow.Title3Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字４列-------------------------------------------------
            If myRow.Title4Name <> "" AndAlso myRow.Title4Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title4"
                myTextColumnStyle.HeaderText = myRow.Title4Name
                myTextColumnStyle.Width = myRow.Title4Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字５列-------------------------------------------------
            If myRow.Title5Name <> "" AndAlso myRow.Title5Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title5"
                myTextColumnStyle.HeaderText = myRow.Title5Name
                myTextColumnStyle.Width = myRow.Title5Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字６列-------------------------------------------------
            If myRow.Title6Name <> "" AndAlso myRow.Title6Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title6"
                myTextColumnStyle.HeaderText = myRow.Title6Name
                myTextColumnStyle.Width = myRow.Title6Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字７列-------------------------------------------------
            If myRow.Title7Name <> "" AndAlso myRow.Title7Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title7"
                myTextColumnStyle.HeaderText = myRow.Title7Name
                myTextColumnStyle.Width = myRow.Title7Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            '文字８列-------------------------------------------------
            If myRow.Title8Name <> "" AndAlso myRow.Title8Witdh > 0 Then
                myTextColumnStyle = New DataGridTextBoxColumn()
                myTextColumnStyle.MappingName = "Title8"
                myTextColumnStyle.HeaderText = myRow.Title8Name
                myTextColumnStyle.Width = myRow.Title8Witdh
                myTextColumnStyle.NullText = ""
                myDataStyle.GridColumnStyles.Add(myTextColumnStyle)
                myTextColumnStyle.Dispose()
            End If

            'ファイルに保存されていた情報をデータグリッドテーブルスタイルに設定
            TblPNDBDataGrid.TableStyles.Clear()
            ' The old styles are cleared first, so only this one style is attached. Reapplying the
            ' options replaces the layout rather than adding to it.
            TblPNDBDataGrid.TableStyles.Add(myDataStyle)
            myDataStyle.Dispose()


            'ファイルに保存されていたフォントの設定を行う-----------------------
            '保存されているフォント名が空であればデフォルトのフォント名を設定
            If myRow.FontName1 = "" Then
                ' An empty saved font name falls back to this fixed font name.
                myFontName = "ＭＳ Ｐゴシック"
            Else
                myFontName = myRow.FontName1
            End If

            '保存されているフォントサイズが未設定あればデフォルトのフォントサイズを設定
            If myRow.FontSize1 = 0 Then
                ' 0 falls back to 9, the designer size.
                myFontSize = 9
            Else
                myFontSize = myRow.FontSize1
            End If

            'フォントの太さ・斜体などを設定し各コントロールにフォントを設定
            Select Case myRow.FontStile1
                ' The style text picks bold or italic. Any other value, empty included, gives
                ' regular. The same font is set on the label, the combo and the grid.
                Case "太字"
                    lblBunrui.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                    cbxTagSelect.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                    TblPNDBDataGrid.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                Case "斜体"
                    lblBunrui.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                    cbxTagSelect.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                    TblPNDBDataGrid.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                Case Else
                    lblBunrui.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
                    cbxTagSelect.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
                    TblPNDBDataGrid.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
            End Select

            'ラベルの大きさをコンボバックスの大きさに合わせる
            lblBunrui.Height = cbxTagSelect.Height
            ' The grid is placed below the taller of the combo and the file-name label. With the
            ' combo at top 0 and height 22 and the label 18 high, the top is 24. With the label 26
            ' high, it is 27.
            If lblFileName.Height <= cbxTagSelect.Height Then
                TblPNDBDataGrid.Top = cbxTagSelect.Top + cbxTagSelect.Height + 2
            Else
                ' The grid top has just changed, so the height is recomputed next from the new
                ' top.
                TblPNDBDataGrid.Top = cbxTagSelect.Top + lblFileName.Height + 1
            End If

            'データグリッドの大きさを設定
            TblPNDBDataGrid.Height = Me.ClientSize.Height - TblPNDBDataGrid.Location.Y

            'ファイルに保存されていた並べ替えキーを設定
            '並べ替えキー1
            Select Case myRow.SortKey1Name
                ' Maps the stored key name to a column name: 日時1 to 3 become DateTime1 to 3, and
                ' 文字1 to 8 become Title1 to 8.
                Case "日時1"
                    mySortText = "DateTime1"
                Case "日時2"
                    mySortText = "DateTime2"
                Case "日時3"
                    mySortText = "DateTime3"
                Case "文字1"
                    mySortText = "Title1"
                Case "文字2"
                    mySortText = "Title2"
                Case "文字3"
                    mySortText = "Title3"
                Case "文字4"
                    mySortText = "Title4"
                Case "文字5"
                    mySortText = "Title5"
                Case "文字6"
                    mySortText = "Title6"
                Case "文字7"
                    mySortText = "Title7"
                Case "文字8"
                    mySortText = "Title8"
                ' An unknown or empty first key starts the expression empty. This also clears any
                ' text left from an earlier call.
                Case Else
                    mySortText = ""
            End Select
            ' " DESC" is added only when the key gave a column. With 日時1 and 降順 the text becomes
            ' "DateTime1 DESC".
            If myRow.SortKey1 = "降順" AndAlso mySortText <> "" Then
                mySortText = mySortText & " DESC"
            End If

            '並べ替えキー2
            If myRow.SortKey2Name <> "" Then
                ' The second key is appended after a comma when text already exists. With key 1 as
                ' "DateTime1 DESC" and key 2 as 文字2 ascending, the result is "DateTime1
                ' DESC,Title2".
                Select Case myRow.SortKey2Name
                    Case "日時1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime1"
                    Case "日時2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime2"
                    Case "日時3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime3"
                    Case "文字1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title1"
                    Case "文字2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title2"
                    Case "文字3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title3"
                    Case "文字4"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title4"
                    Case "文字5"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title5"
                    Case "文字6"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title6"
                    Case "文字7"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title7"
                    Case "文字8"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title8"
                End Select
                ' The direction test looks at the whole expression built so far, not only at this
                ' key.
                If myRow.SortKey2 = "降順" AndAlso mySortText <> "" Then
                    mySortText = mySortText & " DESC"
                End If
            End If
            '並べ替えキー3
            If myRow.SortKey3Name <> "" Then
                ' The third key is appended the same way. With nothing from keys 1 and 2, 文字3
                ' gives just "Title3", with no leading comma.
                Select Case myRow.SortKey3Name
                    Case "日時1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime1"
                    Case "日時2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime2"
                    Case "日時3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime3"
                    Case "文字1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title1"
                    Case "文字2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title2"
                    Case "文字3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title3"
                    Case "文字4"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title4"
                    Case "文字5"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title5"
                    Case "文字6"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title6"
                    Case "文字7"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title7"
                    Case "文字8"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title8"
                End Select
                If myRow.SortKey3 = "降順" AndAlso mySortText <> "" Then
                    mySortText = mySortText & " DESC"
                End If
            End If

            'ファイルに保存されていた「閲覧」「修正」での並べ替えキーを設定
            '並べ替えキー1
            If myRow.DateTimeNameViewText1 <> "" Then
                ' Two more keys come from the fields used by the view and edit screens and are
                ' appended after the three sort keys. Their direction is held in the paired
                ' ...Text2 field.
                Select Case myRow.DateTimeNameViewText1
                    Case "日時1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime1"
                    Case "日時2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime2"
                    Case "日時3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime3"
                    Case "文字1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title1"
                    Case "文字2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title2"
                    Case "文字3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title3"
                    Case "文字4"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title4"
                    Case "文字5"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title5"
                    Case "文字6"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title6"
                    Case "文字7"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title7"
                    Case "文字8"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title8"
                End Select
                ' Here the direction comes from DateTimeNameViewText2, not from a SortKey field.
                If myRow.DateTimeNameViewText2 = "降順" AndAlso mySortText <> "" Then
                    mySortText = mySortText & " DESC"
                End If
            End If

            '並べ替えキー2
            If myRow.TitleNameViewText1 <> "" Then
                ' Same as above, with the name in TitleNameViewText1 and the direction in
                ' TitleNameViewText2.
                Select Case myRow.TitleNameViewText1
                    Case "日時1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime1"
                    Case "日時2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime2"
                    Case "日時3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "DateTime3"
                    Case "文字1"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title1"
                    Case "文字2"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title2"
                    Case "文字3"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title3"
                    Case "文字4"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title4"
                    Case "文字5"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title5"
                    Case "文字6"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title6"
                    Case "文字7"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title7"
                    Case "文字8"
                        If mySortText <> "" Then
                            mySortText = mySortText & ","
                        End If
                        mySortText = mySortText & "Title8"
                End Select
                If myRow.TitleNameViewText2 = "降順" AndAlso mySortText <> "" Then
                    mySortText = mySortText & " DESC"
                End If
            End If

            'ファイルに保存されていた「閲覧」「修正」での表示位置「記事内容」の表示行数を設定
            If Not IsNumeric(myRow.NoteNameViewText1) Then
                ' This is the only write in this method. A non-numeric memo tab width is replaced
                ' with "8" and saved to the database at once.
                myRow.BeginEdit()
                myRow.NoteNameViewText1 = "8"
                myRow.EndEdit()
                Call TblOptionTableAdapter.Update(MyPNDBDataSet.tblOption)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Turns the combo's SelectedValue into a binding-source filter. It stores the expression in
    ''' myPubFilterHistoryEx and a readable description in myPubFilterHistory for the search
    ''' dialogs.
    ''' </summary>
    Private Sub myFilter()

        'データビュー用フィルタ設定・フィルタ履歴タイトルバーの説明文設定
        Dim myFilterText As String
        ' Two IDs are fixed: 00000001 shows every row and 00000002 shows rows whose Tag1 is empty
        ' or null. Any other value is a real tag ID.
        Select Case cbxTagSelect.SelectedValue
            Case "00000001"  '「すべて」を選択
                myFilterText = ""
                myPubFilterHistory = ""
            Case "00000002" '「未入力」を選択
                ' Both the empty string and null count as "no tag".
                myFilterText = "(Tag1 = '' Or Tag1 Is Null)"
                myPubFilterHistory = "｢タグ｣が未入力である"
            Case Else
                ' Matches the ID anywhere inside Tag1. With tag ID 00000005 the filter is "Tag1
                ' Like '%00000005%'".
                myFilterText = "Tag1 Like '%" & cbxTagSelect.SelectedValue & "%'"
                myPubFilterHistory = "｢タグ｣に｢" & Trim(cbxTagSelect.Text) & "｣が登録されている"
        End Select
        ' The search handlers compare this value before and after their dialogs to detect a
        ' change.
        myPubFilterHistoryEx = myFilterText
        TblPNDBBindingSource.Filter = myFilterText

    End Sub

    ''' <summary>
    ''' Writes the settings back in the same key|value form that frmGrid_Load reads. Any failure
    ''' only shows its message, and the form still closes.
    ''' </summary>
    Private Sub frmGrid_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Dim myFile As StreamWriter

        ' False means overwrite, so the file holds only the lines written here.
        Try
            'ファイルを開く
            myFile = New StreamWriter(myGetFilePath() & "myPNDB.ini", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            '接続文字列の格納
            myFile.Write("ConnectionString|")
            ' A Nothing value is written as an empty value, which Load treats as "no data file".
            myFile.WriteLine(myConStr)
            'データファイル名の格納
            myFile.Write("DataFileName|")
            myFile.WriteLine(myDataFileName)
            'オープンオプションを格納
            myFile.Write("OpenOption|")
            myFile.WriteLine(CStr(myPubOpenOption))
            'レジストリキーを格納
            myFile.Write("RegiKey|")
            myFile.WriteLine(myPubRegiKey)
            'データグリッドのフォントリストを格納
            myFile.Write("FontList|")
            myFile.WriteLine(myPubFontList)
            'ソフトキーボードの自動表示
            myFile.Write("SipAuto|")
            If myPubSipAuto = True Then
                myFile.WriteLine("Yes")
            Else
                myFile.WriteLine("No")
            End If

            ' Ends with a blank line, which Load reads and ignores.
            myFile.WriteLine()
            myFile.Close()

        Catch myEx As Exception
            ' The close is not cancelled on error, so unsaved settings are lost for the next
            ' start.
            MessageBox.Show(myEx.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the folder of the running assembly, ending with a separator, so callers can append a
    ''' file name directly.
    ''' </summary>
    Private Function myGetFilePath() As String

        Dim myFilePath As String

        'アプリケーションの起動パスを取得-----------------------------------------------------------
        'フルパスなファイルパスを取得する
        myFilePath = Assembly.GetExecutingAssembly().GetName().CodeBase

        'ファイル名を除いた部分のパスを取得 (Mono gives a file: URI)
        If myFilePath.StartsWith("file:") Then myFilePath = New Uri(myFilePath).LocalPath
        ' Keeps everything up to and including the last separator. "/opt/app/myPNDB.exe" gives
        ' "/opt/app/". A path with no separator gives "".
        myFilePath = myFilePath.Substring(0, myFilePath.LastIndexOf(Path.DirectorySeparatorChar) + 1)

        Return myFilePath

    End Function

    ''' <summary>
    ''' Creates a new data file by copying myPNDB.sdf from the program folder to the chosen path. It
    ''' then opens the copy exactly as myFileOpen opens a file.
    ''' </summary>
    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click

        Dim mySaveFileDialog As SaveFileDialog

        '保存先選択ダイアログを作成
        mySaveFileDialog = New SaveFileDialog()

        'ファイル情報のフィルタを作成
        mySaveFileDialog.Filter = "データベースファイル(*.sdf)|*.sdf"

        'ファイルの保存先選択ダイアログを表示する
        If mySaveFileDialog.ShowDialog() = DialogResult.OK Then
            'キャンセルボタン押下でない場合

            'クローン元のファイルの場合は上書き不可
            If myGetFilePath() & "myPNDB.sdf" = mySaveFileDialog.FileName Then
                ' The comparison is an exact string match with the program-folder path, so the
                ' program's own file cannot be chosen as the target.
                MessageBox.Show("このファイルは上書きできません。")
            Else
                ' The copy overwrites an existing file at the chosen path (the True argument).
                Cursor.Current = Cursors.WaitCursor

                '選択したファイルにクローンを複写
                System.IO.File.Copy(myGetFilePath() & "myPNDB.sdf", _
                                    mySaveFileDialog.FileName, True)

                'データベースへの接続文字列取得
                myConStr = "Data Source ='" & mySaveFileDialog.FileName & "';"
                '開いているファイル名を取得
                myDataFileName = Path.GetFileNameWithoutExtension(mySaveFileDialog.FileName)

                'データバインディングソースのデータセットの初期化
                MyPNDBDataSet.tblPNDB.Clear()
                ' All three tables are emptied before myLoad so no rows, tags or options from the
                ' previous file stay behind.
                MyPNDBDataSet.tblTag.Clear()
                MyPNDBDataSet.tblOption.Clear()

                'データセット処理
                Call myLoad()

                'データビュー用フィルタ設定・フィルタ履歴タイトルバーの説明文設定
                Call myFilter()

                '対象分類をデフォルトに
                lblBunrui.Text = "タグ"

                'タグコンボボックスによる表示を可能にする
                cbxTagSelect.Enabled = True

                'オプション・タグマスタメニューを選択時可能にする
                mnuTagMaster.Enabled = True
                mnuOption.Enabled = True

                '閲覧・修正・削除・全削除メニューを選択時可能にする
                mnuAddNew.Enabled = True
                mnuView.Enabled = True
                mnuEdit.Enabled = True
                mnuDel.Enabled = True
                mnuDelAll.Enabled = True

                '機能メニュー、最適化メニューを選択時可能にする
                mnuFunction.Enabled = True
                mnuCompact.Enabled = True

                'データグリッドを表示可能にする
                TblPNDBDataGrid.Enabled = True

                Cursor.Current = Cursors.Default

            End If
        End If

        ' Runs whether the dialog was confirmed, cancelled or refused.
        mySaveFileDialog.Dispose()

    End Sub

    ''' <summary>
    ''' The same open routine is used at start-up when OpenOption is 1.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click

        Call myFileOpen()

    End Sub

    ''' <summary>
    ''' Lets the user pick a data file, switches the connection to it and reloads everything. If
    ''' loading throws, the earlier connection and file name are put back and all data menus are
    ''' disabled.
    ''' </summary>
    Private Sub myFileOpen()

        Dim myOpenFileDialog As OpenFileDialog
        ' The file named before, put back by the Catch below.
        Dim myOldConStr As String = myConStr
        ' Saved before the dialog so the Catch can restore them, and so the close still writes a
        ' file that was opened before.
        Dim myOldDataFileName As String = myDataFileName

        'ファイル選択ダイアログを作成
        myOpenFileDialog = New OpenFileDialog()

        'ファイルフィルター設定
        myOpenFileDialog.Filter = "データベースファイル(*.sdf)|*.sdf|すべてのファイル|*.*"

        ' The Try also covers the dialog and myLoad, so an unreadable file ends in the message
        ' below rather than an unhandled error.
        Try
            'ファイル選択ダイアログを表示する
            If myOpenFileDialog.ShowDialog() = DialogResult.OK Then
                'キャンセルボタン押下でない場合

                'クローン元のファイルの場合は上書き不可
                If myOpenFileDialog.FileName = myGetFilePath() & "myPNDB.sdf" Then
                    ' Opening the program's own myPNDB.sdf is refused with a message, and nothing
                    ' else changes.
                    MessageBox.Show("このファイルは開けません。")
                Else

                    'データベースへの接続文字列取得
                    Cursor.Current = Cursors.WaitCursor
                    ' The connection string is only the file path inside Data Source, quoted with
                    ' single quotes.
                    myConStr = "Data Source ='" & myOpenFileDialog.FileName & "';"
                    '開いているファイル名を取得
                    myDataFileName = Path.GetFileNameWithoutExtension(myOpenFileDialog.FileName)

                    'データバインディングソースのデータセットの初期化
                    MyPNDBDataSet.tblPNDB.Clear()
                    MyPNDBDataSet.tblTag.Clear()
                    MyPNDBDataSet.tblOption.Clear()

                    'データセット処理
                    Call myLoad()

                    'データビュー用フィルタ設定・フィルタ履歴タイトルバーの説明文設定
                    Call myFilter()

                    '対象分類をデフォルトに
                    lblBunrui.Text = "タグ"

                    'タグコンボボックスによる表示を可能にする
                    cbxTagSelect.Enabled = True

                    'オプション・タグマスタメニューを選択時可能にする
                    mnuTagMaster.Enabled = True
                    mnuOption.Enabled = True

                    '閲覧・修正・削除・全削除メニューを選択時可能にする
                    mnuAddNew.Enabled = True
                    mnuView.Enabled = True
                    mnuEdit.Enabled = True
                    mnuDel.Enabled = True
                    mnuDelAll.Enabled = True

                    '機能メニュー、最適化メニューを選択時可能にする
                    mnuFunction.Enabled = True
                    mnuCompact.Enabled = True

                    'データグリッドを表示可能にする
                    TblPNDBDataGrid.Enabled = True

                    Cursor.Current = Cursors.Default

                End If

            End If
        Catch myEx As Exception
            ' Resets the cursor first, since the wait cursor was set before the failing load.
            Cursor.Current = Cursors.Default
            ' Any exception during loading is reported as not being a myPNDB data file. The file
            ' named before is named again, so close saves it, and the menus are disabled as when
            ' no file is open.
            MessageBox.Show("このファイルは、myPNDBのデータファイルではありません。")
            myConStr = myOldConStr
            myDataFileName = myOldDataFileName
            cbxTagSelect.Enabled = False
            mnuTagMaster.Enabled = False
            mnuOption.Enabled = False
            mnuAddNew.Enabled = False
            mnuView.Enabled = False
            mnuEdit.Enabled = False
            mnuDel.Enabled = False
            mnuDelAll.Enabled = False
            mnuFunction.Enabled = False
            mnuCompact.Enabled = False
            lblFileName.Text = "未接続"
            lblBunrui.Text = "タグ"
            TblPNDBDataGrid.Visible = True
        End Try

        'ファイル選択ダイアログ破棄
        myOpenFileDialog.Dispose()

    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        '「終了」メニュークリック処理

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the tag dialog, then refills the tag table. If tags were changed or deleted it also
    ''' refills the rows. Afterwards it restores the previous tag filter, or falls back to all rows
    ''' when that tag no longer exists.
    ''' </summary>
    Private Sub mnuTagMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTagMaster.Click

        Dim frmTagGridX As frmTagGrid
        Dim myCmbTagText As String
        Dim myFilterText As String
        Dim myLblBunruiText As String
        Dim myRow As myPNDBDataSet.tblTagRow

        'タグマスタデータセット作成・実行--------------------------
        frmTagGridX = New frmTagGrid()
        ' Cleared before the dialog so only a change made while it is open leaves it True.
        myPNDBTagChange = False
        frmTagGridX.ShowDialog()
        '----------------------------------------------------------

        '現在のフィルター情報を記録
        myCmbTagText = cbxTagSelect.SelectedValue
        ' The previous tag, filter and label text are recorded so they can be restored after the
        ' refill.
        myFilterText = TblPNDBBindingSource.Filter
        myLblBunruiText = lblBunrui.Text

        'データグリッドデータセット処理----------------------------

        'データバインディングソースのデータセットを一旦クリア
        mycmbTagChangeSkip = True

        ' Clearing and refilling the tag list changes the combo, so the skip flag is raised first
        ' to stop myFilter from running.
        MyPNDBDataSet.tblTag.Clear()
        '=> Call myTagFillSet()の代替
        Call TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)

        ' A tag change can alter the Tag1 values of rows, so the rows are refilled as well.
        If myPNDBTagChange = True Then
            'タグ情報に削除・変更処理が行われた場合
            '=> PNDB情報も変更の可能性があるため
            '=> 再度すべてのタグ処理にて取得処理を行う
            MyPNDBDataSet.tblPNDB.Clear()
            '=> Call myPNDBFillSet()の代替
            Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)
        End If
        ' The flag is cleared here and raised again around each SelectedValue assignment below.
        mycmbTagChangeSkip = False

        'タグコンボリストボックスに前のフィルター情報と同じ情報があるか検索
        '=> 削除されていた場合はnothingが返る
        myRow = MyPNDBDataSet.tblTag.FindByTagID(myCmbTagText)
        ' FindByTagID returns Nothing when the previous tag was deleted. The fixed IDs 00000001
        ' and 00000002 are looked up the same way.
        If myRow Is Nothing Then
            '元のコンボフィルタに一致する情報が削除された場合
            'フィルタは「未選択」に戻す
            mycmbTagChangeSkip = True
            ' Goes back to all rows and clears both filter history strings, because the old filter
            ' named a tag that no longer exists.
            cbxTagSelect.SelectedValue = "00000001"
            mycmbTagChangeSkip = False
            TblPNDBBindingSource.Filter = ""
            myPubFilterHistoryEx = ""
            myPubFilterHistory = ""
            lblBunrui.Text = "タグ"
        Else
            'コンボフィルタに一致する情報がまだある場合
            '以前と同じフィルタを再設定してフィルタリング
            mycmbTagChangeSkip = True
            cbxTagSelect.SelectedValue = myCmbTagText
            mycmbTagChangeSkip = False
            TblPNDBBindingSource.Filter = myFilterText
            lblBunrui.Text = myLblBunruiText
        End If

        'データセットをクリア
        frmTagGridX.MyPNDBDataSet.tblTag.Clear()
        '----------------------------------------------------------

        'データセットクリア
        frmTagGridX.MyPNDBDataSet.tblOption.Clear()
        frmTagGridX.Dispose()

    End Sub

    ''' <summary>
    ''' After the option dialog closes, the column styles, fonts and sort are rebuilt. The new sort
    ''' is then applied.
    ''' </summary>
    Private Sub mnuOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOption.Click

        Dim frmOptionX As frmOption

        'オプションデータセット作成・実行---------------------
        frmOptionX = New frmOption()
        frmOptionX.ShowDialog()
        '------------------------------------------------------

        'データグリッドデータセット処理
        Call myOptionSettei()

        'DataGridに表示するデータのソート
        TblPNDBBindingSource.Sort = mySortText

        'データセットをクリア
        frmOptionX.MyPNDBDataSet.tblOption.Clear()
        frmOptionX.Dispose()

    End Sub

    ''' <summary>
    ''' Also handles a double-click on the grid. It opens the current row in the view dialog and, if
    ''' the data changed, refills and restores the filter and row.
    ''' </summary>
    Private Sub mnuView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView.Click, TblPNDBDataGrid.DoubleClick

        Dim myPosition As Integer
        Dim myFindPosition As Integer
        Dim frmViewX As frmView
        Dim searchFilter As String
        Dim searchTagID As String
        Dim searchPosition As Integer
        Dim myLblBunruiText As String

        ' With no visible row there is no ID to pass, so the dialog is not opened.
        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            '閲覧対象が無い場合
            MsgBox("表示するデータがありません。", vbOKOnly + vbExclamation)
        Else
            '現在選択されている行番号を取得
            myPosition = TblPNDBBindingSource.Position

            ' Reset before the dialog so only a change made while it is open leaves it True.
            myPubPNDBEdit = False

            '閲覧フォームの作成
            frmViewX = New frmView()

            'データーグリッドで選択されてる内容を閲覧フォームに渡し、表示
            frmViewX.mySetPosition(CInt(TblPNDBDataGrid.Item(myPosition, 0)), Me)
            ' The ID passed above comes from column 0, the hidden PNDBID column set up in
            ' myOptionSettei.
            frmViewX.ShowDialog()

            'データグリッドデータセット処理
            If myPubPNDBEdit = True Then
                'データ情報が更新された場合

                '現在のフィルター情報を記録
                searchFilter = TblPNDBBindingSource.Filter
                ' Filter, tag and label are saved because refilling the tables and setting the
                ' combo would otherwise change them.
                searchTagID = cbxTagSelect.SelectedValue

                myLblBunruiText = lblBunrui.Text

                'データバインディングソースのデータセットを一旦クリア
                mycmbTagChangeSkip = True
                ' Both tables are refilled, since the dialog may have changed the rows and the
                ' tags.
                MyPNDBDataSet.tblPNDB.Clear()
                MyPNDBDataSet.tblTag.Clear()

                '=> Call myPNDBFillSet()の代替
                Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)
                Call TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)

                ' Set while the skip flag is up, so the saved filter assigned next is the one that
                ' applies, not one rebuilt by myFilter.
                cbxTagSelect.SelectedValue = searchTagID
                mycmbTagChangeSkip = False

                '抽出機能処理日時:2006/07/07*****************************
                '再フィルタ
                TblPNDBBindingSource.Filter = searchFilter

                ' When the ID box is empty, -60001 is searched for instead of an ID.
                searchPosition = -60001
                If frmViewX.tbxPNDBID.Text <> "" Then
                    searchPosition = CInt(frmViewX.tbxPNDBID.Text)
                End If
                ' Find returns a negative index when no visible row has that PNDBID. The row index
                ' saved before the dialog is then used.
                myFindPosition = TblPNDBBindingSource.Find("PNDBID", searchPosition)

                '存在する場合は検索対象の行
                If myFindPosition >= 0 Then
                    ' For example, if the edited record is now at index 7 under the restored
                    ' filter, the grid moves to row 7.
                    myPosition = myFindPosition
                End If
                '存在しない場合はフィルタ前と同じ行
                TblPNDBBindingSource.Position = myPosition

                lblBunrui.Text = myLblBunruiText
            End If
            'データセットをクリア
            frmViewX.MyPNDBDataSet.tblPNDB.Clear()

            'データセットクリア
            frmViewX.MyPNDBDataSet.tblOption.Clear()
            ' The dialog's own dataset tables are cleared before it is disposed.
            frmViewX.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Same flow as mnuView_Click, but through the edit dialog. Here the form reference is not
    ''' passed to the dialog.
    ''' </summary>
    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit.Click

        Dim myPosition As Integer
        Dim myFindPosition As Integer
        Dim frmEditX As frmEdit
        Dim searchFilter As String
        Dim searchTagID As String
        Dim searchPosition As Integer
        Dim myLblBunruiText As String

        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            '修正対象が無い場合
            MsgBox("修正するデータがありません。", vbOKOnly + vbExclamation)
        Else
            '現在選択されている行番号を取得
            myPosition = TblPNDBBindingSource.Position

            ' Cleared first, so a cancelled edit skips the refill below.
            myPubPNDBEdit = False

            '修正フォームの作成
            frmEditX = New frmEdit()
            'データーグリッドで選択されてる内容を修正フォームに渡し、表示
            frmEditX.mySetPosition(CInt(TblPNDBDataGrid.Item(myPosition, 0)))
            frmEditX.ShowDialog()

            'データグリッドデータセット処理
            If myPubPNDBEdit = True Then
                'データ情報が更新された場合

                '現在のフィルター情報を記録
                searchFilter = TblPNDBBindingSource.Filter
                searchTagID = cbxTagSelect.SelectedValue

                myLblBunruiText = lblBunrui.Text

                'データバインディングソースのデータセットを一旦クリア
                mycmbTagChangeSkip = True
                MyPNDBDataSet.tblPNDB.Clear()
                MyPNDBDataSet.tblTag.Clear()

                '=> Call myPNDBFillSet()の代替
                Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)
                Call TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)

                cbxTagSelect.SelectedValue = searchTagID
                mycmbTagChangeSkip = False

                '抽出機能処理日時:2006/07/07*****************************
                '再フィルタ
                TblPNDBBindingSource.Filter = searchFilter

                ' When the dialog leaves its ID box empty, -60001 is searched. If nothing is
                ' found, the row index saved before the dialog is used.
                searchPosition = -60001
                If frmEditX.tbxPNDBID.Text <> "" Then
                    searchPosition = CInt(frmEditX.tbxPNDBID.Text)
                End If
                myFindPosition = TblPNDBBindingSource.Find("PNDBID", searchPosition)

                '存在する場合は検索対象の行
                If myFindPosition >= 0 Then
                    myPosition = myFindPosition
                End If
                '存在しない場合はフィルタ前と同じ行
                TblPNDBBindingSource.Position = myPosition

                lblBunrui.Text = myLblBunruiText
            End If

            'データセットクリア
            frmEditX.MyPNDBDataSet.tblPNDB.Clear()
            frmEditX.MyPNDBDataSet.tblTag.Clear()
            frmEditX.MyPNDBDataSet.tblOption.Clear()
            frmEditX.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit dialog in add mode. After a save the tables are refilled and the grid moves
    ''' to the new record's ID when it passes the current filter.
    ''' </summary>
    Private Sub mnuAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddNew.Click

        Dim myPosition As Integer
        Dim myFindPosition As Integer
        Dim frmAddNewX As frmEdit
        Dim searchFilter As String
        Dim searchTagID As String
        Dim searchPosition As Integer
        Dim myLblBunruiText As String

        '現在選択されている行番号を取得
        myPosition = TblPNDBBindingSource.Position

        myPubPNDBEdit = False

        '追加フォームの作成
        frmAddNewX = New frmEdit()
        ' -60001 is passed in place of a row ID. Unlike view and edit, there is no empty-list
        ' check, so adding works on an empty grid.
        frmAddNewX.mySetPosition(-60001)
        frmAddNewX.ShowDialog()

        'データグリッドデータセット処理-----------------------
        If myPubPNDBEdit = True Then
            '追加した場合

            '現在のフィルター情報を記録
            searchFilter = TblPNDBBindingSource.Filter
            searchTagID = cbxTagSelect.SelectedValue

            myLblBunruiText = lblBunrui.Text

            'データバインディングソースのデータセットを一旦クリア
            mycmbTagChangeSkip = True
            MyPNDBDataSet.tblPNDB.Clear()
            MyPNDBDataSet.tblTag.Clear()

            '=> Call myPNDBFillSet()の代替
            Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)
            Call TblTagTableAdapter.FillBySort(MyPNDBDataSet.tblTag)

            cbxTagSelect.SelectedValue = searchTagID
            mycmbTagChangeSkip = False

            '抽出機能処理日時:2006/07/07*****************************
            '再フィルタ
            TblPNDBBindingSource.Filter = searchFilter

            searchPosition = -60001
            If frmAddNewX.tbxPNDBID.Text <> "" Then
                searchPosition = CInt(frmAddNewX.tbxPNDBID.Text)
            End If
            myFindPosition = TblPNDBBindingSource.Find("PNDBID", searchPosition)

            '存在する場合は検索対象の行
            If myFindPosition >= 0 Then
                myPosition = myFindPosition
            End If
            '存在しない場合はフィルタ前と同じ行
            TblPNDBBindingSource.Position = myPosition

            lblBunrui.Text = myLblBunruiText
        End If
        '----------------------------------------------------
        '***************************************************

        'データセットクリア
        frmAddNewX.MyPNDBDataSet.tblPNDB.Clear()
        frmAddNewX.MyPNDBDataSet.tblTag.Clear()
        frmAddNewX.MyPNDBDataSet.tblOption.Clear()
        frmAddNewX.Dispose()

    End Sub

    ''' <summary>
    ''' Deletes only the current row after a Yes answer, and saves the deletion to the database at
    ''' once through Update.
    ''' </summary>
    Private Sub mnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDel.Click

        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            '削除対象が無い場合
            MsgBox("削除するデータがありません。", vbOKOnly + vbExclamation)
        ElseIf MsgBox("選択したデータを削除しますか？", vbYesNo, "削除確認") = vbYes Then
            'データグリッドデータセット処理
            TblPNDBBindingSource.RemoveCurrent()

            'データの更新処理-----------------------------------
            Call TblPNDBTableAdapter.Update(MyPNDBDataSet.tblPNDB)
        End If

    End Sub

    ''' <summary>
    ''' Opens the search dialog and, if the filter expression changed, applies it. Each
    ''' vbCrLf-separated condition is joined with " And ". The tag combo is set to all rows and the
    ''' label to 抽出中.
    ''' </summary>
    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click

        Dim frmSearchX As frmSearch
        Dim myTagExKeepHistoryEx As String
        Dim myTagKeepHistory As String

        '抽出機能データセット作成・実行-----------------------
        frmSearchX = New frmSearch()
        ' The dialog's clear box, delete button and history list are set before it is shown.
        frmSearchX.chkFilterClear.Checked = False
        frmSearchX.btnFilterDel.Enabled = True
        frmSearchX.lsbFilterHistory.Enabled = True

        '抽出実行前の説明文と抽出式を記録
        myTagExKeepHistoryEx = myPubFilterHistoryEx
        ' Both history strings are saved so a bad expression can be rolled back in the Catch.
        myTagKeepHistory = myPubFilterHistory

        frmSearchX.ShowDialog()
        '------------------------------------------------------

        Try
            '抽出実行前後で抽出式の有無を比較
            '＊変更の有無はくだらないので抽出式の変更で判断

            If myPubFilterHistoryEx <> myTagExKeepHistoryEx Then
                '抽出式に変更があった場合

                '抽出式を設定
                TblPNDBBindingSource.Filter = Replace(myPubFilterHistoryEx, vbCrLf, " And ")

                'タグ選択を「すべてのタグ」に
                mycmbTagChangeSkip = True
                ' Set with the skip flag up so myFilter does not replace the search filter with an
                ' empty one.
                cbxTagSelect.SelectedValue = "00000001"
                mycmbTagChangeSkip = False

                'タイトルバーの説明文を設定
                If myPubFilterHistoryEx = "" Then
                    lblBunrui.Text = "タグ"
                Else
                    lblBunrui.Text = "抽出中"
                End If
            End If
        Catch myEx As Exception

            '抽出実行前の説明文と抽出式に戻る
            myPubFilterHistoryEx = myTagExKeepHistoryEx
            ' Setting Filter throws on an expression the binding source cannot parse. Only the two
            ' history strings are restored here, and a message is shown.
            myPubFilterHistory = myTagKeepHistory

            MessageBox.Show("検索語に不適切な文字が含まれているため処理できません。")

        End Try

        'データセットクリア
        frmSearchX.MyPNDBDataSet.tblTag.Clear()
        frmSearchX.MyPNDBDataSet.tblOption.Clear()
        frmSearchX.Dispose()

    End Sub

    ''' <summary>
    ''' Same flow as mnuSearch_Click, but the saved-filter dialog is used to load or save filter
    ''' expressions.
    ''' </summary>
    Private Sub mnuFilterHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilterHistory.Click

        Dim frmSearchX As frmSearchFile
        Dim myTagExKeepHistoryEx As String
        Dim myTagKeepHistory As String

        '抽出機能データセット作成・実行-----------------------
        frmSearchX = New frmSearchFile()

        '抽出実行前の説明文と抽出式を記録
        myTagExKeepHistoryEx = myPubFilterHistoryEx
        myTagKeepHistory = myPubFilterHistory

        '機能呼び出し時抽出式が設定されていない場合は抽出式ファイル保存処理は
        '行わせない
        If myTagExKeepHistoryEx = "" Then
            ' With no active filter there is nothing to save, so the name box and the save menu
            ' are disabled.
            frmSearchX.txbNewFilterFileName.Enabled = False
            frmSearchX.mnuSave.Enabled = False
        End If
        frmSearchX.ShowDialog()
        '------------------------------------------------------

        Try
            '抽出実行前後で抽出式の有無を比較
            '＊変更の有無はくだらないので抽出式の変更で判断

            If myPubFilterHistoryEx <> myTagExKeepHistoryEx Then
                '抽出式に変更があった場合

                '抽出式を設定
                TblPNDBBindingSource.Filter = Replace(myPubFilterHistoryEx, vbCrLf, " And ")

                'タグ選択を「すべてのタグ」に
                mycmbTagChangeSkip = True
                cbxTagSelect.SelectedValue = "00000001"
                mycmbTagChangeSkip = False

                'タイトルバーの説明文を設定
                If myPubFilterHistoryEx = "" Then
                    lblBunrui.Text = "タグ"
                Else
                    lblBunrui.Text = "抽出中"
                End If
            End If
        Catch myEx As Exception

            '抽出実行前の説明文と抽出式に戻る
            myPubFilterHistoryEx = myTagExKeepHistoryEx
            myPubFilterHistory = myTagKeepHistory


            MessageBox.Show("検索語に不適切な文字が含まれているため処理できません。")

        End Try

        '抽出情報用データセットクリア
        frmSearchX.MyPNDBDataSet.tblOption.Clear()
        frmSearchX.Dispose()

    End Sub

    ''' <summary>
    ''' Also handles a click on lblBunrui, so clicking the label reapplies the current tag filter
    ''' and leaves search mode. Nothing happens while mycmbTagChangeSkip is True.
    ''' </summary>
    Private Sub cbxTagSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTagSelect.SelectedIndexChanged, lblBunrui.Click
        '選択された内容に合わせフィルタリング・コントロールの処理

        If mycmbTagChangeSkip = False Then
            'データビュー用フィルタ設定・フィルタ履歴タイトルバーの説明文設定
            Call myFilter()

            '通常の絞込み機能を実行させた場合は
            '独自の絞込み機能は使用されないので
            '「抽出式」は無効に。
            lblBunrui.Text = "タグ"

        End If


    End Sub

    ''' <summary>
    ''' Removes every row visible under the current filter, saves the deletion, then shrinks the
    ''' database file. A shrink failure is shown, but the deletion is already saved.
    ''' </summary>
    Private Sub mnuDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelAll.Click

        Dim i As Integer
        Dim myEngine As SqlServerCe.SqlCeEngine
        Dim myEx As Exception

        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            'すべて削除対象がない場合
            MsgBox("削除するデータがありません。", vbOKOnly + vbExclamation)
        ElseIf MsgBox("表示されているデータを全て削除しますか？", vbYesNo) = vbYes Then
            Cursor.Current = Cursors.WaitCursor

            'データグリッドデータセット処理
            For i = 0 To TblPNDBBindingSource.Count - 1
                ' The For bounds are read once, so the loop runs as many times as there were
                ' visible rows. Each pass removes row 0. With 3 filtered rows it removes 3 rows
                ' and leaves hidden rows untouched.
                TblPNDBBindingSource.Position = 0
                TblPNDBBindingSource.RemoveCurrent()
            Next

            'データの更新処理-----------------------------------
            Call TblPNDBTableAdapter.Update(MyPNDBDataSet.tblPNDB)


            'データベース圧縮実行ファイルのエラーチェック
            myEngine = New SqlServerCe.SqlCeEngine(myConStr)
            Try
                ' Shrink uses the same connection string as the adapters.
                myEngine.Shrink()
            Catch myEx
                MessageBox.Show("データベースの圧縮に失敗しました。" & vbCrLf & myEx.Message)
            End Try
            myEngine.Dispose()

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Runs the replace dialog on the visible rows. If data changed, it refills the rows, restores
    ''' the filter, tag and current record, and shrinks the file. If options changed, it rebuilds
    ''' the styles.
    ''' </summary>
    Private Sub mnuPermutation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPermutation.Click

        Dim myPosition As Integer
        Dim myPNDBID As Integer
        Dim frmPermutationX As frmPermutation
        Dim searchFilter As String
        Dim searchTagID As String
        Dim myLblBunruiText As String
        Dim myEngine As SqlServerCe.SqlCeEngine
        Dim myEx As Exception

        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            '置換対象が無い場合
            MsgBox("置換するデータがありません。", vbOKOnly + vbExclamation)
        Else
            myPubPNDBEdit = False
            ' Both flags are cleared so only changes made during this dialog count.
            myOptionEdit = False
            '置換フォームの作成
            frmPermutationX = New frmPermutation()
            ' The current filter goes to the dialog through its Tag property.
            frmPermutationX.Tag = TblPNDBBindingSource.Filter
            frmPermutationX.ShowDialog()

            If myPubPNDBEdit = True Then
                'データ情報が更新された場合

                Cursor.Current = Cursors.WaitCursor

                '現在選択されている行番号を取得
                myPosition = TblPNDBBindingSource.Position
                ' The current record's ID is read from the hidden column 0 before the refill,
                ' because row indexes can change afterwards.
                myPNDBID = CInt(TblPNDBDataGrid.Item(myPosition, 0))

                '現在のフィルター情報を記録
                searchFilter = TblPNDBBindingSource.Filter
                searchTagID = cbxTagSelect.SelectedValue

                myLblBunruiText = lblBunrui.Text

                'データバインディングソースのデータセットを一旦クリア
                mycmbTagChangeSkip = True
                ' Only tblPNDB is refilled here, since replacing does not change the tag table.
                MyPNDBDataSet.tblPNDB.Clear()

                '=> Call myPNDBFillSet()の代替
                Call TblPNDBTableAdapter.FillByGridAll(MyPNDBDataSet.tblPNDB)

                cbxTagSelect.SelectedValue = searchTagID
                mycmbTagChangeSkip = False

                '抽出機能処理日時:2006/07/08*****************************
                '再フィルタ
                TblPNDBBindingSource.Filter = searchFilter

                ' If the record is no longer visible, Find gives a negative value and the position
                ' is left as the refill set it.
                myPosition = TblPNDBBindingSource.Find("PNDBID", myPNDBID)

                '存在する場合は検索対象の行
                If myPosition >= 0 Then
                    TblPNDBBindingSource.Position = myPosition
                End If

                lblBunrui.Text = myLblBunruiText
                '置換は全件処理なため、データベースの圧縮を実知
                myEngine = New SqlServerCe.SqlCeEngine(myConStr)
                Try
                    ' Replacing can rewrite many rows, so the file is shrunk afterwards.
                    myEngine.Shrink()
                Catch myEx
                    MessageBox.Show("データベースの圧縮に失敗しました。" & vbCrLf & myEx.Message)
                End Try
                myEngine.Dispose()
                Cursor.Current = Cursors.Default
            End If

            'myPNDBTagChangeには何も設定されていないため
            '置換処理では例外発生はない。
            If myOptionEdit Then
                ' myOptionSettei rebuilds mySortText, but the sort is not reassigned in this
                ' handler.
                myOptionSettei()
            End If
            'データセットクリア
            frmPermutationX.MyPNDBDataSet.tblOption.Clear()
            frmPermutationX.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Compacts the open database after a Yes answer. A failure only shows its message.
    ''' </summary>
    Private Sub mnuCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompact.Click

        Dim myCompactEngine As SqlServerCe.SqlCeEngine

        'データベース圧縮実行ファイル
        Select Case MsgBox("データベースの最適化を実行しますか？", vbYesNo)
            Case vbYes
                Cursor.Current = Cursors.WaitCursor
                myCompactEngine = New SqlServerCe.SqlCeEngine(myConStr)
                Try
                    ' Passing Nothing compacts the file in place under the same connection string.
                    myCompactEngine.Compact(Nothing)
                Catch ex As Exception
                    MessageBox.Show("データベースの最適化に失敗しました。" & vbCrLf & ex.Message)
                End Try
                myCompactEngine.Dispose()
                Cursor.Current = Cursors.Default
        End Select

    End Sub

    ''' <summary>
    ''' Opens the totals dialog for the visible rows. Nothing opens when the filtered list is empty.
    ''' </summary>
    Private Sub mnuTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTotal.Click

        Dim frmTotalX As frmTotal

        If TblPNDBBindingSource.Count = 0 Then
            '表示可能な行が存在しない場合
            '処理対象が無い場合
            MsgBox("集計するデータがありません。", vbOKOnly + vbExclamation)
        Else
            '集計用フォームの作成
            frmTotalX = New frmTotal()
            '置換の場合と同様にタグコンボにより抽出が行われた際に
            '抽出式とタグコンボボックスの調整を可能にするため抽出式を渡す
            frmTotalX.Tag = TblPNDBBindingSource.Filter
            ' The filter goes through Tag, as for the replace dialog, so the totals cover the same
            ' rows as the grid.
            frmTotalX.ShowDialog()

            'データセットクリア
            frmTotalX.MyPNDBDataSet.tblOption.Clear()
            frmTotalX.Dispose()
        End If

    End Sub

End Class
