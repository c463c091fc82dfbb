' Edits the program's options: a single tblOption row, filled through a table adapter and bound to
' the form's controls, plus shared settings held in the myPub variables (open mode, automatic SIP,
' registration key and font list). Load fills the data set, sets controls from the shared values
' and then sets myTextChange. Save checks the fields, writes the bound row back, copies control
' states into the shared variables and closes the form. Closing asks for confirmation while
' myTextChange is still set. Each message box is shown with the SIP hidden, and myInputChange
' tells InputPanel1_EnabledChanged to skip the resize for that hide.
Imports System.Data
Imports System.Data.SqlServerCe
Imports Microsoft.WindowsCE.Forms
Imports System.ComponentModel
Public Class frmOption
    ''' <summary>
    ''' Becomes True at the end of Load and is cleared only after a successful Update in
    ''' mnuSave_Click. Any close without a successful save therefore asks for confirmation, whether
    ''' or not anything was edited.
    ''' </summary>
    Private myTextChange As Boolean
    ''' <summary>
    ''' When False, the next InputPanel1_EnabledChanged call skips resizing the tab control and sets
    ''' this flag back to True. Code sets it to False just before changing InputPanel1.Enabled when
    ''' that change should not resize the layout.
    ''' </summary>
    Private myInputChange As Boolean

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '環境変数設定
        TblOptionTableAdapter.Connection.ConnectionString = myConStr

        ' Fill runs only at run time, so the data set is not loaded while the form is open in the
        ' designer.
        If myPNDBDataSetUtil.DesignerUtil.IsRunTime() Then
            '実行時
            TblOptionTableAdapter.Fill(MyPNDBDataSet.tblOption)
        End If

        'tblOption並替
        TblOptionBindingSource.Filter = "OptionID = 1"

        ''コントロールのロード
        If myPubOpenOption = 1 Then
            'ファイル選択時
            rbtOpenAuto.Checked = False
            rbtOpenSelect.Checked = True
        Else
            'ファイル自動起動
            rbtOpenAuto.Checked = True
            rbtOpenSelect.Checked = False
        End If

        If myPubSipAuto = True Then
            cebShipAuto.Checked = True
        Else
            cebShipAuto.Checked = False
        End If

        If myPubRegiKey = "myPNDBwm8117117" Then
            txbRegiKey.Text = myPubRegiKey
            txbRegiKey.Enabled = False
            lblRegist.Text = "送金いただきありがとうございます。"
        Else
            txbRegiKey.Text = ""
            txbRegiKey.Enabled = True
            lblRegist.Text = "試用中"
        End If

        '並替の選択
        If cbxSortKey1.Text <> "降順" Then
            cbxSortKey1.Text = "昇順"
        End If

        If cbxSortKey2.Text <> "降順" Then
            cbxSortKey2.Text = "昇順"
        End If

        If cbxSortKey3.Text <> "降順" Then
            cbxSortKey3.Text = "昇順"
        End If

        If cbxSortKey4.Text <> "降順" Then
            cbxSortKey4.Text = "昇順"
        End If

        If cbxSortKey5.Text <> "降順" Then
            cbxSortKey5.Text = "昇順"
        End If

        ' The font list is a tab-terminated string, and an empty list is replaced by three default
        ' names.
        If myPubFontList = "" Then
            myPubFontList = "Tahoma" & vbTab & "ＭＳ Ｐゴシック" & vbTab & "ＭＳ ゴシック" & vbTab
        End If

        Dim myFontName() As String
        ' Drops the final tab before splitting, so no empty last item is produced. For example,
        ' "A<tab>B<tab>" becomes "A<tab>B" and then the items A and B.
        myFontName = Split(Strings.Left(myPubFontList, Len(myPubFontList) - Len(vbTab)), vbTab)
        cmbFontName1.Items.Clear()
        Dim myCnt1 As Integer
        For myCnt1 = 0 To UBound(myFontName)
            cmbFontName1.Items.Add(myFontName(myCnt1))
        Next

        ' With the SIP set to start automatically, myInputChange is cleared so that enabling the
        ' panel does not resize here. myScreenChange then sizes the tab control once for the panel
        ' that is now showing.
        If myPubSipAuto = True Then
            myInputChange = False
            InputPanel1.Enabled = True
        Else
            myInputChange = True
        End If

        myScreenChange()

        '値の使用可（初回起動時にコントロール更新を防ぐ）
        myTextChange = True

    End Sub

    ''' <summary>
    ''' Makes the tab control fill the client width and the client height, less the SIP panel's
    ''' height while the panel is enabled.
    ''' </summary>
    Private Sub myScreenChange()

        'スクリーン変更時にタブコントロールの大きさも変える
        TabControl1.Width = Me.ClientSize.Width
        If InputPanel1.Enabled = True Then
            TabControl1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
        Else
            TabControl1.Height = Me.ClientSize.Height
        End If

    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        'SIP起動
        Dim myInputPanel As Boolean = InputPanel1.Enabled

        Dim myTabControl As Control
        Dim myCnt1 As Integer

        Try
            '全ての画面での入力チェック
            TabControl1.Focus()
            ' Checks only TextBoxes placed directly on the first two tab pages. A box holding one
            ' of the reserved item names stops the save, opens that page and puts focus on the
            ' box.
            For myCnt1 = 0 To 1
                For Each myTabControl In TabControl1.TabPages(myCnt1).Controls
                    If myTabControl.GetType = GetType(TextBox) Then
                        If myTabControl.Text = "タグ" OrElse myTabControl.Text = "メモ" Then
                            If myInputPanel = True Then
                                myInputChange = False
                                InputPanel1.Enabled = False
                            End If
                            MessageBox.Show("項目名に｢タグ｣｢メモ｣は使用できません。")
                            If myInputPanel = True Then
                                InputPanel1.Enabled = True
                            End If
                            TabControl1.SelectedIndex = myCnt1
                            myTabControl.Focus()
                            Exit Sub
                        End If
                    End If
                Next
            Next
            '並替の選択
            If cbxSortKey1Name.Text = "" Then
                If cbxSortKey1.Text <> "昇順" Then
                    cbxSortKey1.Text = "昇順"
                End If
            End If
            If cbxSortKey2Name.Text = "" Then
                If cbxSortKey2.Text <> "昇順" Then
                    cbxSortKey2.Text = "昇順"
                End If
            End If
            If cbxSortKey3Name.Text = "" Then
                If cbxSortKey3.Text <> "昇順" Then
                    cbxSortKey3.Text = "昇順"
                End If
            End If
            If cbxSortKey4Name.Text = "" Then
                If cbxSortKey4.Text <> "昇順" Then
                    cbxSortKey4.Text = "昇順"
                End If
            End If
            If cbxSortKey5Name.Text = "" Then
                If cbxSortKey5.Text <> "昇順" Then
                    cbxSortKey5.Text = "昇順"
                End If
            End If

            ' The bindings and EndEdit push pending bound values into the row before Update writes
            ' them (Mono's EndEdit alone does not). If any call throws, the catch below leaves the
            ' form open and myTextChange stays True.
            For Each myBinding As Binding In TblOptionBindingSource.CurrencyManager.Bindings
                myBinding.WriteValue()
            Next
            TblOptionBindingSource.EndEdit()
            TblOptionTableAdapter.Update(MyPNDBDataSet.tblOption)

            ' Clearing this after the Update succeeds lets Me.Close below close the form without
            ' the unsaved-changes prompt.
            myTextChange = False

            If rbtOpenAuto.Checked = True Then
                myPubOpenOption = 0
            Else
                myPubOpenOption = 1
            End If

            If cebShipAuto.Checked = True Then
                myPubSipAuto = True
            Else
                myPubSipAuto = False
            End If

            ' A key that matches the fixed registration string is stored. The thank-you message
            ' appears only while the box is still enabled, meaning the key was not already
            ' registered when the form opened. Any other key clears the stored key and shows the
            ' shareware notice on every save.
            If txbRegiKey.Text = "myPNDBwm8117117" Then
                myPubRegiKey = txbRegiKey.Text
                If txbRegiKey.Enabled = True Then
                    If myInputPanel = True Then
                        myInputChange = False
                        InputPanel1.Enabled = False
                    End If
                    MessageBox.Show("送金いただきありがとうございます。")
                    If myInputPanel = True Then
                        InputPanel1.Enabled = True
                    End If
                End If
            Else
                myPubRegiKey = ""
                If myInputPanel = True Then
                    myInputChange = False
                    InputPanel1.Enabled = False
                End If
                MessageBox.Show("このソフトはシェアウェアです。" & vbNewLine & "1ヵ月を超えて継続使用する場合は、送金してください。")
                If myInputPanel = True Then
                    InputPanel1.Enabled = True
                End If
            End If

            Me.Close()

        Catch ex As Exception
            ' Any failure in the save keeps the form open and shows the exception message.
            If myInputPanel = True Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("保存できません。" & vbNewLine & ex.Message)
            If myInputPanel = True Then
                InputPanel1.Enabled = True
            End If
        End Try


    End Sub

    Private Sub frmOption_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Answering No cancels the close and restores the SIP. Answering Yes leaves the panel
        ' hidden, so the check below does not hide it again.
        If myTextChange = True Then
            'SIP起動
            Dim myInputPanel As Boolean = InputPanel1.Enabled
            If myInputPanel = True Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If

            Dim myrtn As Integer = MessageBox.Show("変更した内容は保存されませんが、この画面を閉じてもよろしいですか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If myrtn = DialogResult.No Then
                If myInputPanel = True Then
                    InputPanel1.Enabled = True
                End If
                e.Cancel = True
                Exit Sub
            End If
        End If

        If InputPanel1.Enabled = True Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If
        ' The input panel is disposed on every close that goes ahead, including one that follows a
        ' save.
        InputPanel1.Dispose()

    End Sub

    '起動時のファイル選択
    Private Sub rbtOpenSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOpenSelect.Click
        ' The two radio buttons are kept mutually exclusive by hand, and clicking the button that
        ' is already checked changes nothing.
        If rbtOpenSelect.Checked = False Then
            rbtOpenSelect.Checked = True
            rbtOpenAuto.Checked = False
        End If
    End Sub
    Private Sub rbtOpenAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOpenAuto.Click
        If rbtOpenAuto.Checked = False Then
            rbtOpenAuto.Checked = True
            rbtOpenSelect.Checked = False
        End If
    End Sub

    ''Noteのテキスト以外でフォーカスがあるテキストボックスを返す
    Private Function myFocusedTxb() As TextBox

        Dim myCons As Control
        Dim myTxb As TextBox = Nothing
        Dim myCnt1 As Integer

        ' Scans tab pages 0 to 5, so the tab control must have at least six pages. Only a control
        ' placed directly on a page is found. The result is Nothing when no such control has focus
        ' or when the focused control is not a TextBox.
        For myCnt1 = 0 To 5
            For Each myCons In TabControl1.TabPages(myCnt1).Controls
                If myCons.Focused Then
                    If myCons.GetType <> GetType(TextBox) Then
                        Exit For
                    End If
                    myTxb = myCons
                    Exit For
                End If
            Next
        Next

        Return myTxb

    End Function

    ''日付幅の取得
    Private Sub btnDateWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateWidth.Click

        Dim Title1Width As Integer = 0
        Dim Title2Width As Integer = 0
        Dim Title3Width As Integer = 0

        Dim myCS As DataGridColumnStyle
        ' Reads the widths from the first table style of the grid form. A date column with no
        ' style keeps a width of 0, and each width is then shown in its own NumericUpDown.
        For Each myCS In frmGrid.TblPNDBDataGrid.TableStyles(0).GridColumnStyles
            Select Case myCS.MappingName
                Case "DateTime1"
                    Title1Width = myCS.Width
                Case "DateTime2"
                    Title2Width = myCS.Width
                Case "DateTime3"
                    Title3Width = myCS.Width
            End Select
        Next

        DateTime1WitdhNumericUpDown.Value = Title1Width
        DateTime2WitdhNumericUpDown.Value = Title2Width
        DateTime3WitdhNumericUpDown.Value = Title3Width
    End Sub

    Private Sub btnTextWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextWidth.Click

        Dim Title1Width As Integer = 0
        Dim Title2Width As Integer = 0
        Dim Title3Width As Integer = 0
        Dim Title4Width As Integer = 0
        Dim Title5Width As Integer = 0
        Dim Title6Width As Integer = 0
        Dim Title7Width As Integer = 0
        Dim Title8Width As Integer = 0

        Dim myCS As DataGridColumnStyle
        ' Works the same way as the date widths, for columns Title1 to Title8. Any title without a
        ' column style is shown as 0.
        For Each myCS In frmGrid.TblPNDBDataGrid.TableStyles(0).GridColumnStyles
            Select Case myCS.MappingName
                Case "Title1"
                    Title1Width = myCS.Width
                Case "Title2"
                    Title2Width = myCS.Width
                Case "Title3"
                    Title3Width = myCS.Width
                Case "Title4"
                    Title4Width = myCS.Width
                Case "Title5"
                    Title5Width = myCS.Width
                Case "Title6"
                    Title6Width = myCS.Width
                Case "Title7"
                    Title7Width = myCS.Width
                Case "Title8"
                    Title8Width = myCS.Width
            End Select
        Next

        Title1WitdhNumericUpDown.Value = Title1Width
        Title2WitdhNumericUpDown.Value = Title2Width
        Title3WitdhNumericUpDown.Value = Title3Width
        Title4WitdhNumericUpDown.Value = Title4Width
        Title5WitdhNumericUpDown.Value = Title5Width
        Title6WitdhNumericUpDown.Value = Title6Width
        Title7WitdhNumericUpDown.Value = Title7Width
        Title8WitdhNumericUpDown.Value = Title8Width

    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click

        'フォーカスのあるテキストボックスをすべて選択
        Dim myTxb As TextBox = myFocusedTxb()
        ' With no focused TextBox, the message is shown with the SIP hidden, and the panel is
        ' restored afterwards.
        If myTxb Is Nothing Then
            'SIP起動
            Dim myInputPanel As Boolean = InputPanel1.Enabled
            If myInputPanel = True Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では選択できません。")
            If myInputPanel = True Then
                InputPanel1.Enabled = True
            End If
        Else
            myTxb.SelectAll()
        End If

    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Dim myTxb As TextBox = myFocusedTxb()
        If myTxb Is Nothing Then
            'SIP起動
            Dim myInputPanel As Boolean = InputPanel1.Enabled
            If myInputPanel = True Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では複写できません。")
            If myInputPanel = True Then
                InputPanel1.Enabled = True
            End If
        Else
            ' Copies the selected text, even when the selection is empty.
            Clipboard.SetDataObject(myTxb.SelectedText)
        End If

    End Sub

    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click

        Dim myTxb As TextBox = myFocusedTxb()
        If myTxb Is Nothing Then
            'SIP起動
            Dim myInputPanel As Boolean = InputPanel1.Enabled
            If myInputPanel = True Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If
            MessageBox.Show("この項目では切取できません。")
            If myInputPanel = True Then
                InputPanel1.Enabled = True
            End If
        ElseIf myTxb.SelectionLength > 0 Then
            Clipboard.SetDataObject(myTxb.SelectedText)
            myTxb.SelectedText = ""
        End If


    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click

        'フォーカス 通常クリップボードにテキストがある

        If Not Clipboard.GetDataObject() Is Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then

            'フォーカスのないときはコントロールを取り込む

            Dim myTxb As TextBox = myFocusedTxb()

            If myTxb Is Nothing Then
                'SIP起動
                Dim myInputPanel As Boolean = InputPanel1.Enabled
                If myInputPanel = True Then
                    myInputChange = False
                    InputPanel1.Enabled = False
                End If
                MessageBox.Show("この項目には貼付できません。")
                If myInputPanel = True Then
                    InputPanel1.Enabled = True
                End If
            Else
                myTxb.SelectedText = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText, True)
            End If


        End If

    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    'SIP表示画面枠取得時

    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged

        ' A change made while myInputChange is False only re-arms the flag. This keeps the layout
        ' steady while the SIP is briefly hidden for a message box.
        If myInputChange = True Then
            If InputPanel1.Enabled = True Then
                TabControl1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
            Else
                TabControl1.Height = Me.ClientSize.Height
            End If
        Else
            myInputChange = True
        End If

    End Sub

    ''フォント追加
    Private Sub btnFontAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontAdd.Click
        ' An empty name is rejected before the duplicate check.
        If cmbFontName1.Text = "" Then
            MsgBox("追加するフォント名を入力して下さい。", vbExclamation)
            Exit Sub
        End If
        ' Entries are tab-terminated, so the name is matched between tabs.
        If InStr(vbTab & myPubFontList, vbTab & cmbFontName1.Text & vbTab) > 0 Then
            MsgBox("選択したフォント名は、すでに登録されています。", vbExclamation)
            Exit Sub
        Else
            ' The new name is added with a closing tab to keep the list tab-terminated. It is also
            ' added to the combo box, so the list and the items stay in step.
            myPubFontList = myPubFontList & cmbFontName1.Text & vbTab
            cmbFontName1.Items.Add(cmbFontName1.Text)
        End If

    End Sub

    ''フォント削除
    Private Sub btnFontDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontDel.Click
        If cmbFontName1.Text = "" Then
            MsgBox("削除するフォント名を選択して下さい。", vbExclamation)
            Exit Sub
        End If
        If InStr(vbTab & myPubFontList, vbTab & cmbFontName1.Text & vbTab) > 0 Then
            ' The entry is matched between tabs, so a name that ends another entry leaves it whole.
            myPubFontList = Mid(Replace(vbTab & myPubFontList, vbTab & cmbFontName1.Text & vbTab, vbTab), 2)
            cmbFontName1.Items.Remove(cmbFontName1.Text)
            cmbFontName1.Text = ""
        Else
            MsgBox("選択したフォント名が登録されていません。", vbExclamation)
            Exit Sub
        End If

    End Sub
End Class
