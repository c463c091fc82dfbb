' Lets the user keep named filter presets, apply one, or delete one, storing them in a text file
' beside the database. Loading reads row 1 of tblOption for fonts, derives the text file path from
' myConStr, and rebuilds three newline-joined strings that hold one line per preset. The handlers
' split those strings into parallel arrays, where index i in each array belongs to the same
' preset. Saving turns the current myPubFilterHistory pair into a new preset, and applying copies
' a preset back into that pair and closes the form. Closing writes the strings back, or deletes
' the file when none remain, while myInputChange tells the EnabledChanged handler whether to
' resize Panel1.
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Text

Public Class frmSearchFile
    ''' <summary>
    ''' Each of these three strings holds one preset per line, joined with vbNewLine, and line i of
    ''' each belongs to the same preset, so every edit must add or drop a line in all three
    ''' together.
    ''' </summary>
    Dim myFilterFileName As String = "" 'フィルター条件
    Dim myFilterFile As String = "" 'フィルター
    Dim myFilterFileEx As String = "" '抽出実行時の条件式
    Dim myDataPath As String = "" 'データパス
    ''' <summary>
    ''' These are split copies of the three strings, and the handlers re-split them after each
    ''' change so the list box index matches these arrays.
    ''' </summary>
    Dim mySptName() As String '条件名
    Dim mySpt() As String 'フィルター
    Dim mySptEx() As String '抽出実行時の条件式
    Dim myInputChange As Boolean '呼び元から変更なのか内部変更なのかを区別する変数

    Private Sub frmSearchFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TblOptionTableAdapter.Connection.ConnectionString = myConStr
        TblOptionTableAdapter.Fill(MyPNDBDataSet.tblOption)

        Dim myOptionRow As myPNDBDataSet.tblOptionRow = MyPNDBDataSet.tblOption.FindByOptionID(1)
        'DBファイルから環境等を読込
        If Not myOptionRow Is Nothing Then
            '全てのコントロールにフォントを設定する
            Dim myFontName As String 'フォント名
            Dim myFontSize As Integer 'フォントサイズ
            Dim myCtl As Control 'コントロール
            If myOptionRow.FontName1 = "" Then
                myFontName = "ＭＳ Ｐゴシック"
            Else
                myFontName = myOptionRow.FontName1
            End If
            ' On an Integer, = Nothing compares with 0, so a stored size of 0 falls back to 9.
            If myOptionRow.FontSize1 = Nothing Then
                myFontSize = 9
            Else
                myFontSize = myOptionRow.FontSize1
            End If
            For Each myCtl In Panel1.Controls
                If Not myCtl.GetType Is GetType(Button) And Not myCtl.GetType Is GetType(MainMenu) Then
                    ' The style text 太字 maps to bold, 斜体 maps to italic, and anything else gives
                    ' regular.
                    Select Case myOptionRow.FontStile1
                        Case "太字"
                            myCtl.Font = New Font(myFontName, myFontSize, Drawing.FontStyle.Bold)
                        Case "斜体"
                            myCtl.Font = New Font(myFontName, myFontSize, Drawing.FontStyle.Italic)
                        Case Else
                            myCtl.Font = New Font(myFontName, myFontSize, Drawing.FontStyle.Regular)
                    End Select
                End If
            Next
        End If

        'データファイルパスの取得
        myDataPath = Replace(myConStr, "Data Source ='", "")
        ' With a connection string such as Data Source ='\db\x.sdf'; the two Replace calls leave
        ' \db\x. and appending txt gives \db\x.txt, so the presets file sits beside the database.
        myDataPath = Replace(myDataPath, "sdf';", "")
        myDataPath += "txt"

        Try
            'データファイル読み込み
            If IO.File.Exists(myDataPath) Then
                ' The file is read as Shift-JIS, the same encoding the Closing handler writes.
                Dim myData As New StreamReader(myDataPath, Encoding.GetEncoding("Shift-JIS"))
                Dim str As String = myData.ReadLine
                Do Until IsNothing(str)
                    ' The text after the first "|" is kept whole. A key line with no "|" raises an
                    ' exception that ends loading.
                    Dim myStr() As String = Split(str, "|", 2)
                    ' Lines whose first field matches no key, such as the separator line that
                    ' Closing writes after each preset, are skipped.
                    Select Case myStr(0)
                        Case "FilterFileName"
                            ' Repeated keys are joined with vbNewLine in file order, which
                            ' rebuilds one line per preset.
                            If myFilterFileName <> "" Then
                                myFilterFileName = myFilterFileName & vbNewLine
                            End If
                            myFilterFileName = myFilterFileName & myStr(1)
                        Case "FilterFile"
                            If myFilterFile <> "" Then
                                myFilterFile = myFilterFile & vbNewLine
                            End If
                            myFilterFile = myFilterFile & myStr(1)
                        Case "FilterFileEx"
                            If myFilterFileEx <> "" Then
                                myFilterFileEx = myFilterFileEx & vbNewLine
                            End If
                            myFilterFileEx = myFilterFileEx & myStr(1)
                    End Select
                    str = myData.ReadLine
                Loop
                myData.Close()
            End If

            ' With no presets, apply and delete stay disabled until 登録 fills the arrays below.
            If myFilterFileName = "" Then
                lsbFilterFileName.Enabled = False
                mnuFilter.Enabled = False
                mnuDel.Enabled = False
            Else
                ' The list box shows the names, and its selected index is later used directly into
                ' mySpt and mySptEx.
                mySptName = Split(myFilterFileName, vbNewLine)
                mySpt = Split(myFilterFile, vbNewLine)
                mySptEx = Split(myFilterFileEx, vbNewLine)
                Dim i As Integer
                For i = 0 To UBound(mySptName)
                    lsbFilterFileName.Items.Add(mySptName(i))
                Next
            End If


            ' When myPubSipAuto is set, myInputChange is cleared first so the EnabledChanged event
            ' raised by enabling the panel skips its resize, and myScreenChange then sizes Panel1
            ' once.
            If myPubSipAuto Then 'ソフトウェア入力パネルの状況による
                myInputChange = False
                InputPanel1.Enabled = True
            Else
                myInputChange = True
            End If

            myScreenChange()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fits Panel1 to the client area, leaving room for the input panel's height when the panel is
    ''' enabled.
    ''' </summary>
    Private Sub myScreenChange()
        Panel1.Width = Me.ClientSize.Width

        If InputPanel1.Enabled Then
            Panel1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
        Else
            Panel1.Height = Me.ClientSize.Height
        End If
    End Sub

    '終了処理
    Private Sub frmSearchFile_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Clearing myInputChange first makes the EnabledChanged handler skip resizing a form that
        ' is closing.
        If InputPanel1.Enabled Then
            myInputChange = False
            InputPanel1.Enabled = False
        End If

        InputPanel1.Dispose()

        Try

            ' With no presets left, such as after every one was deleted, the file is removed
            ' instead of being written empty.
            If myFilterFileName = "" Then
                If IO.File.Exists(myDataPath) Then
                    IO.File.Delete(myDataPath)
                End If
            Else
                Dim myData As New StreamWriter(myDataPath, False, Encoding.GetEncoding("Shift-JIS"))
                Dim mySplitName() As Object = Split(myFilterFileName, vbNewLine)
                Dim mySplit() As Object = Split(myFilterFile, vbNewLine)
                Dim mySplitEx() As Object = Split(myFilterFileEx, vbNewLine)
                Dim i As Integer = 0
                ' Each preset becomes three key|value lines in the order Load expects, followed by
                ' a separator line written with ChrW(&H3000) that Load ignores.
                For i = 0 To UBound(mySplitName)
                    myData.Write("FilterFileName|")
                    myData.WriteLine(mySplitName(i))
                    myData.Write("FilterFile|")
                    myData.WriteLine(mySplit(i))
                    myData.Write("FilterFileEx|")
                    myData.WriteLine(mySplitEx(i))
                    myData.WriteLine(ChrW(&H3000))
                Next
                myData.Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '抽出 実行
    Private Sub mnuFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFilter.Click
        Dim myInputEnabled As Boolean = InputPanel1.Enabled
        Dim myIdx As Integer = lsbFilterFileName.SelectedIndex
        If myIdx < 0 Then
            ' The message box is shown with the input panel hidden, and the panel is restored
            ' afterward. myInputChange is cleared so the hide does not resize Panel1, and the
            ' handler resets the flag so the restore does.
            If myInputEnabled Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If

            MessageBox.Show("抽出条件を選択してください。")

            If myInputEnabled Then
                InputPanel1.Enabled = True
            End If
            Return
        End If

        '現在の設定を取得
        mySpt = Split(myFilterFile, vbNewLine)
        mySptEx = Split(myFilterFileEx, vbNewLine)

        ' Presets store their multi-line filters with tabs in place of line breaks so each fits on
        ' one line. This turns them back, for example A tab B into A newline B, before handing
        ' them to the caller through the public history values.
        myPubFilterHistory = Replace(mySpt(myIdx), vbTab, vbNewLine)
        myPubFilterHistoryEx = Replace(mySptEx(myIdx), vbTab, vbNewLine)

        Me.Close()
    End Sub

    '削除
    Private Sub mnuDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDel.Click
        Dim myInputEnabled As Boolean = InputPanel1.Enabled
        Dim myIdx As Integer = lsbFilterFileName.SelectedIndex
        If myIdx < 0 Then
            If myInputEnabled Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If

            MessageBox.Show("削除する条件を選択してください。")

            If myInputEnabled Then
                InputPanel1.Enabled = True
            End If
            Return
        End If

        '条件を削除
        Dim myNewName As String = ""
        Dim myNewFile As String = ""
        Dim myNewFileEx As String = ""
        Dim j As Integer
        ' Copies every preset except the selected index into new joined strings. Names added
        ' through 登録 are never empty, so a non-empty myNewName marks that a separator is needed
        ' before the next kept entry.
        For j = 0 To UBound(mySptName)
            If j <> myIdx Then
                If myNewName <> "" Then
                    myNewName = myNewName & vbNewLine
                    myNewFile = myNewFile & vbNewLine
                    myNewFileEx = myNewFileEx & vbNewLine
                End If
                myNewName = myNewName & mySptName(j)
                myNewFile = myNewFile & mySpt(j)
                myNewFileEx = myNewFileEx & mySptEx(j)
            End If
        Next
        myFilterFileName = myNewName
        myFilterFile = myNewFile
        myFilterFileEx = myNewFileEx

        mySptName = Split(myFilterFileName, vbNewLine)
        mySpt = Split(myFilterFile, vbNewLine)
        mySptEx = Split(myFilterFileEx, vbNewLine)

        ' The list is rebuilt so its indexes again match the arrays.
        lsbFilterFileName.Items.Clear()
        Dim i As Integer = 0
        For i = 0 To UBound(mySptName)
            lsbFilterFileName.Items.Add(mySptName(i))
        Next

    End Sub

    '登録
    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Dim myInputEnabled As Boolean = InputPanel1.Enabled

        If txbNewFilterFileName.Text = "" Then
            If myInputEnabled Then
                myInputChange = False
                InputPanel1.Enabled = False
            End If

            MessageBox.Show("条件名を入力してください。")

            If myInputEnabled Then
                InputPanel1.Enabled = True
            End If
            Return
        End If

        ' Splitting an empty name string gives one empty entry, which never equals the non-empty
        ' new name, so the first save passes this check.
        mySptName = Split(myFilterFileName, vbNewLine)
        Dim i As Integer = 0
        For i = 0 To UBound(mySptName)
            If mySptName(i) = txbNewFilterFileName.Text Then

                If myInputEnabled Then
                    myInputChange = False
                    InputPanel1.Enabled = False
                End If

                MessageBox.Show("同じ条件名が登録されています。")

                If myInputEnabled Then
                    InputPanel1.Enabled = True
                End If

                Exit Sub
            End If
        Next

        '新しい条件を追加
        If myFilterFileName <> "" Then
            myFilterFileName = myFilterFileName & vbNewLine
            myFilterFile = myFilterFile & vbNewLine
            myFilterFileEx = myFilterFileEx & vbNewLine
        End If
        myFilterFileName = myFilterFileName & txbNewFilterFileName.Text
        If Not myPubFilterHistory = "" Then
            ' Line breaks become tabs so the preset stays on one line of each joined string, for
            ' example A newline B is stored as A tab B.
            myFilterFile = myFilterFile & Replace(myPubFilterHistory, vbNewLine, vbTab)
        End If
        If Not myPubFilterHistoryEx = "" Then
            myFilterFileEx = myFilterFileEx & Replace(myPubFilterHistoryEx, vbNewLine, vbTab)
        End If

        mySptName = Split(myFilterFileName, vbNewLine)
        mySpt = Split(myFilterFile, vbNewLine)
        mySptEx = Split(myFilterFileEx, vbNewLine)

        lsbFilterFileName.Items.Clear()
        For i = 0 To UBound(mySptName)
            lsbFilterFileName.Items.Add(mySptName(i))
        Next
        ' Enables the list and the apply and delete menus that Load disabled when there were no
        ' presets.
        lsbFilterFileName.Enabled = True
        mnuFilter.Enabled = True
        mnuDel.Enabled = True
    End Sub

    '戻る
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        ' Closing through here still runs the Closing handler, which saves the presets without
        ' touching myPubFilterHistory.
        Me.Close()
    End Sub

    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' Only changes made while myInputChange is True resize Panel1. A change made with the flag
        ' False is skipped once and the flag is set back to True, so the next toggle is handled.
        If myInputChange Then
            '呼び元から値が変わった場合
            If InputPanel1.Enabled Then
                Panel1.Height = Me.ClientSize.Height - InputPanel1.Bounds.Height
            Else
                Panel1.Height = Me.ClientSize.Height
            End If
        Else
            myInputChange = True
        End If
    End Sub
End Class
