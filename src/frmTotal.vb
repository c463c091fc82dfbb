' Totals one column of tblPNDB for the records selected by the form's Tag: the user picks a field
' and a method (個数, 合計, 平均, 最大, 最小), optionally a line number and before/after delimiters, and
' mnuTotal_Click narrows each value to a substring and aggregates it into txbKekka. frmTotal_Load
' fills option row 1, which supplies the field display names that mnuTotal_Click maps back to
' column names, plus the panel fonts. The myInputChange flag lets code toggle InputPanel1 without
' InputPanel1_EnabledChanged resizing Panel1 for that one toggle. The edit menu handlers act on
' the focused TextBox in Panel1, and any input change clears the shown result.
Imports System.Data.SqlServerCe

Public Class frmTotal
    ''' <summary>
    ''' When False, the next InputPanel1.EnabledChanged event skips resizing Panel1 and only sets
    ''' this back to True, so code sets it False just before toggling the panel itself.
    ''' </summary>
    Private myInputChange As Boolean
    Private Sub mnuTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTotal.Click
        Dim myDr1 As myPNDBDataSet.tblOptionRow
        Dim myCn As SqlCeConnection
        Dim myCmdSql As String
        Dim myCd As SqlCeCommand
        Dim myDr As SqlCeDataReader
        Dim myNum As Integer
        Dim mySum As Decimal
        Dim myIti As Decimal
        Dim myKoumoku As String
        Dim myHairetu() As String
        Dim myStr As String
        Dim myHouhou As Integer
        Dim myKugiriBefor As String
        Dim myKugiriAfter As String
        Dim myKugiriPos As Integer
        Dim myKugiriEnd As Integer
        '***************************************************
        'オプション読込
        '***************************************************
        myDr1 = MyPNDBDataSet.tblOption.FindByOptionID(1)
        ' The option row used below is the one filled in frmTotal_Load, so this handler depends on
        ' the form having loaded first.
        If cmbKoumoku.Text = "" Then
            MessageBox.Show("項目を選択してください。")
            Return
        End If
        ' Maps the display name back to a column name; cases are tried in order, so if two titles
        ' share a name the lower-numbered column wins, and a title named メモ shadows Note1.
        Select Case cmbKoumoku.Text
            Case myDr1.Title1Name
                myKoumoku = "Title1"
            Case myDr1.Title2Name
                myKoumoku = "Title2"
            Case myDr1.Title3Name
                myKoumoku = "Title3"
            Case myDr1.Title4Name
                myKoumoku = "Title4"
            Case myDr1.Title5Name
                myKoumoku = "Title5"
            Case myDr1.Title6Name
                myKoumoku = "Title6"
            Case myDr1.Title7Name
                myKoumoku = "Title7"
            Case myDr1.Title8Name
                myKoumoku = "Title8"
            Case "メモ"
                myKoumoku = "Note1"
            ' Reached when the combo text was typed and matches no configured title.
            Case Else
                MsgBox("項目を選択してください。")
                Return
        End Select
        If cmbHouhou.Text = "" Then
            MsgBox("方法を選択してください。")
            Return
        End If
        '***************************************************
        'myPNDBデータの抽出
        '***************************************************
        myCn = New SqlCeConnection(myConStr)
        myCd = myCn.CreateCommand()
        ' The column name comes only from the fixed strings above; a non-empty Tag is appended as
        ' the WHERE condition, limiting the rows that are totalled.
        myCmdSql = "SELECT " & myKoumoku & " FROM tblPNDB"
        If Me.Tag <> "" Then myCmdSql = myCmdSql & " WHERE " & Me.Tag
        myCd.CommandText = myCmdSql
        myCn.Open()
        myDr = myCd.ExecuteReader
        Cursor.Current = Cursors.WaitCursor
        myNum = 0
        mySum = 0
        myIti = 0
        myStr = ""
        ' 0 uses the whole value; N picks the Nth CRLF-separated line, e.g. "a\r\nb\r\nc" with 2
        ' gives "b", and with 4 gives "", which later counts as no value.
        myHouhou = nudGyousuu.Value
        myKugiriBefor = txbKugiriBefor.Text
        myKugiriAfter = txbKugiriAfter.Text
        Try
            Do While myDr.Read
                ' NULL cells are skipped entirely and never reach the count or the numeric totals.
                If IsDBNull(myDr.Item(0)) = False Then
                    myStr = CStr(myDr.Item(0))
                    '行数
                    If myHouhou <> 0 Then
                        myHairetu = Split(myStr, vbCrLf)
                        If myHairetu.Length < myHouhou Then
                            myStr = ""
                        Else
                            myStr = myHairetu(myHouhou - 1)
                        End If
                    End If
                    '前処理
                    If myKugiriBefor <> "" AndAlso myStr <> "" Then
                        ' Keeps the text after the first occurrence of the before-delimiter, and
                        ' the after-delimiter step then keeps the text before its first
                        ' occurrence; e.g. "price:120yen" with ":" and "yen" gives "120". A
                        ' missing delimiter blanks the value.
                        myKugiriPos = InStr(1, myStr, myKugiriBefor)
                        If myKugiriPos = 0 Then
                            myStr = ""
                        Else
                            myStr = Mid(myStr, myKugiriPos + Len(myKugiriBefor))
                        End If
                    End If
                    '後処理
                    If myKugiriAfter <> "" AndAlso myStr <> "" Then
                        myKugiriEnd = InStr(1, myStr, myKugiriAfter)
                        If myKugiriEnd = 0 Then
                            myStr = ""
                        Else
                            myStr = Strings.Left(myStr, myKugiriEnd - 1)
                        End If
                    End If
                    '集計
                    If cmbHouhou.Text = "個数" Then
                        If myStr <> "" Then myNum = myNum + 1
                    Else
                        ' The numeric methods silently skip values that are not numeric after
                        ' extraction.
                        If IsNumeric(myStr) Then
                            myIti = CDec(myStr)
                            '合計
                            Select Case cmbHouhou.Text
                                ' 合計 never increments myNum, since its result needs no count.
                                Case "合計"
                                    mySum += myIti
                                Case "平均"
                                    myNum = myNum + 1
                                    mySum = mySum + myIti
                                ' myNum acts as a first-value flag so the running max starts from
                                ' the first number instead of 0; e.g. -5 and -2 give -2. With no
                                ' numeric values the result stays 0.
                                Case "最大"
                                    If myNum = 0 Then
                                        mySum = myIti
                                    Else
                                        If mySum < myIti Then mySum = myIti
                                    End If
                                    myNum = myNum + 1
                                ' Same first-value rule as 最大, so 7 and 3 give 3 rather than 0.
                                Case "最小"
                                    If myNum = 0 Then
                                        mySum = myIti
                                    Else
                                        If mySum > myIti Then mySum = myIti
                                    End If
                                    myNum = myNum + 1
                            End Select
                        End If
                    End If
                End If
            Loop
            Select Case cmbHouhou.Text
                Case "個数"                 '個数
                    txbKekka.Text = myNum.ToString
                Case "合計", "最大", "最小" '合計・最大・最小
                    txbKekka.Text = mySum.ToString
                Case "平均"                 '平均
                    ' Guards the division when no numeric value was found.
                    If myNum = 0 Then
                        txbKekka.Text = "個数が0です"
                    Else
                        ' Decimal division, converted implicitly to text for the box.
                        txbKekka.Text = (mySum / myNum)
                    End If
            End Select
        Catch ex As Exception
            ' A read failure or a CDec overflow ends the total here; txbKekka keeps whatever it
            ' held.
            MsgBox("エラーが発生したため集計を続行できません。" & vbCrLf & ex.Message)
        End Try
        ' Runs after the Try block whether or not an exception was caught there.
        Cursor.Current = Cursors.Default
        myDr.Close()
        myCn.Close()
        myDr.Dispose()
        myCd.Dispose()
        myCn.Dispose()
    End Sub
    Private Sub frmTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myDr1 As myPNDBDataSet.tblOptionRow
        Dim myCtl As Control
        Dim myFontName As String
        Dim myFontSize As Integer
        '****************************************************
        'ファイル読込
        '****************************************************
        TblOptionTableAdapter.Connection.ConnectionString = myConStr
        TblOptionTableAdapter.Fill(MyPNDBDataSet.tblOption)
        '****************************************************
        '画面に設定
        '****************************************************
        myDr1 = MyPNDBDataSet.tblOption.FindByOptionID(1)
        ' Without option row 1 the field combo stays unfilled and the controls keep their designer
        ' fonts.
        If myDr1 IsNot Nothing Then
            With myDr1
                '項目コンボを設定
                cmbKoumoku.Items.Clear()
                ' Blank titles are left out, so the list holds the configured titles in column
                ' order followed by メモ.
                If .Title1Name <> "" Then cmbKoumoku.Items.Add(.Title1Name)
                If .Title2Name <> "" Then cmbKoumoku.Items.Add(.Title2Name)
                If .Title3Name <> "" Then cmbKoumoku.Items.Add(.Title3Name)
                If .Title4Name <> "" Then cmbKoumoku.Items.Add(.Title4Name)
                If .Title5Name <> "" Then cmbKoumoku.Items.Add(.Title5Name)
                If .Title6Name <> "" Then cmbKoumoku.Items.Add(.Title6Name)
                If .Title7Name <> "" Then cmbKoumoku.Items.Add(.Title7Name)
                If .Title8Name <> "" Then cmbKoumoku.Items.Add(.Title8Name)
                cmbKoumoku.Items.Add("メモ")
                '文字永井戸等の設定
                If .FontName1 = "" Then
                    myFontName = "ＭＳ Ｐゴシック"
                Else
                    myFontName = .FontName1
                End If
                If .FontSize1 = 0 Then
                    myFontSize = 9
                Else
                    myFontSize = .FontSize1
                End If

                ' Applies the configured font to every direct child of Panel1 that is not a Button
                ' or MainMenu; FontStile1 selects bold or italic, and any other value gives
                ' regular.
                For Each myCtl In Panel1.Controls
                    If Not myCtl.GetType() Is GetType(Button) And Not myCtl.GetType() Is GetType(MainMenu) Then
                        'myCtlを表示用Fontにする
                        Select Case .FontStile1
                            Case "太字"
                                myCtl.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                            Case "斜体"
                                myCtl.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                            Case Else
                                myCtl.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
                        End Select
                    End If
                Next
            End With
        End If
        '***************************************************
        '入力パネルを表示
        '***************************************************
        If myPubSipAuto Then
            myInputChange = False
            InputPanel1.Enabled = True
        Else
            myInputChange = True
        End If
        myScreenChange()
    End Sub
    '****************************************************************
    'myScreenChange　入力パネルに隠れないように表示領域を変更する
    '****************************************************************
    Private Sub myScreenChange()
        ' Panel1 fills the client area, minus the input panel's height while the panel is shown,
        ' so its controls are not hidden.
        Panel1.Width = Me.ClientSize.Width
        If InputPanel1.Enabled Then
            Panel1.Height = _
                Me.ClientSize.Height - InputPanel1.Bounds.Height
        Else
            Panel1.Height = Me.ClientSize.Height
        End If
    End Sub
    Private Sub frmTotal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The flag keeps the EnabledChanged handler from resizing Panel1 while the form closes.
        If InputPanel1.Enabled = True Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        InputPanel1.Dispose()
    End Sub
    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' Resizes only for toggles the flag allows; a suppressed toggle re-arms the flag for the
        ' next one.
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
    'myFocusedTxb　フォーカスがあるテキストボックスを返す
    '************************************************************************
    Private Function myFocusedTxb() As TextBox
        ' Returns Nothing when no direct child of Panel1 has focus or the focused control is not a
        ' TextBox; the loop stops at the first focused control.
        Dim myCt As Control
        myFocusedTxb = Nothing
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
    'すべて選択
    '************************************************************************
    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        Dim myTxb As TextBox
        Dim myInpuFlg As Boolean
        myTxb = myFocusedTxb()
        ' The input panel is hidden while the message shows, its disabling event skipped by the
        ' flag, and re-enabling then resizes Panel1 to the same reduced height, leaving the layout
        ' unchanged.
        If myTxb Is Nothing Then
            myInpuFlg = (InputPanel1.Enabled)
            If myInpuFlg Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では選択できません。")
            If myInpuFlg Then
                InputPanel1.Enabled = True
            End If
        Else
            myTxb.SelectAll()
        End If
    End Sub
    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Dim myTxb As TextBox
        Dim myInpuFlg As Boolean
        myTxb = myFocusedTxb()
        If myTxb Is Nothing Then
            myInpuFlg = (InputPanel1.Enabled)
            If myInpuFlg Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では複写できません。")
            If myInpuFlg Then
                InputPanel1.Enabled = True
            End If
        Else
            ' Copies the current selection, which may be empty.
            Clipboard.SetDataObject(myTxb.SelectedText)
        End If
    End Sub
    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        Dim myTxb As TextBox
        Dim myInpuFlg As Boolean
        myTxb = myFocusedTxb()
        ' Read-only boxes are refused like non-text controls; with no selection nothing is copied
        ' or removed.
        If myTxb Is Nothing OrElse myTxb.ReadOnly = True Then
            myInpuFlg = (InputPanel1.Enabled)
            If myInpuFlg Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では切取できません。")
            If myInpuFlg Then
                InputPanel1.Enabled = True
            End If
        Else
            If myTxb.SelectionLength > 0 Then
                Clipboard.SetDataObject(myTxb.SelectedText)
                myTxb.SelectedText = ""
            End If
        End If
    End Sub
    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        Dim myTxb As TextBox
        Dim myInpuFlg As Boolean
        ' Does nothing at all unless the clipboard holds text.
        If Not Clipboard.GetDataObject() Is Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            myTxb = myFocusedTxb()
            ' Same refusal and input panel handling as the cut command.
            If myTxb Is Nothing OrElse myTxb.ReadOnly = True Then
                myInpuFlg = (InputPanel1.Enabled)
                If myInpuFlg Then
                    myInputChange = False
                    InputPanel1.Enabled = False
                End If
                MessageBox.Show("この項目には貼付できません。")
                If myInpuFlg Then
                    InputPanel1.Enabled = True
                End If
            Else
                ' クリップボードのデータはテキストと判断する。
                myTxb.SelectedText = Clipboard.GetDataObject().GetData( _
                DataFormats.UnicodeText, True)
            End If
        End If

    End Sub
    '************************************************************************
    'テキストをクリア
    '************************************************************************
    Private Sub cmbKoumoku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKoumoku.SelectedIndexChanged, cmbHouhou.SelectedIndexChanged, nudGyousuu.ValueChanged, txbKugiriBefor.TextChanged, txbKugiriAfter.TextChanged
        ' Any change to field, method, line number or delimiters clears the result, so the box
        ' never shows a total for different settings.
        txbKekka.Text = ""
    End Sub
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        ' Closing raises frmTotal_Closing, which hides and disposes the input panel.
        Me.Close()
    End Sub
End Class
