' Shows one tblPNDB record read-only in two side-by-side text boxes: a heading column (txbLbl1)
' and a value column (txb1), built from the record's three dates, eight titles and note. A record
' is loaded by PNDBID through FillByViewID. Navigation, search and undo move the binding source of
' the frmGrid passed to mySetPosition, then reload using the PNDBID in column 0 of that grid's
' current row. myAllView builds the text and uses EM_GETLINECOUNT to pad the shorter column with
' blank lines so each heading stays level with its value; myHeightChange then sizes both boxes.
' Each search that changes the filter pushes the grid's previous tag, label, position and filter
' strings onto five parallel undo arrays, which mySearchUndo pops. Option row 1, read at load,
' sets the headings, where the dates appear, the font and the line height.
Imports System.Runtime.InteropServices

Public Class frmView

    ''' <summary>
    ''' Slots 0–11 hold headings in the same order as myView in myAllView: 0–2 the dates, 3–10
    ''' Title1–Title8, 11 the note. Slot 12 is not a heading; it holds the date placement option
    ''' that myAllView's Select Case reads.
    ''' </summary>
    Private myTitleNameText(12) As String   '見出しテキスト
    ''' <summary>
    ''' The five undo arrays grow and shrink together, and one index describes one saved grid state
    ''' in all of them. The top entry is at UBound(myUndoFilterHistoryEx). All five stay Nothing
    ''' until the first search that changes the filter.
    ''' </summary>
    Private myUndoSelectTag() As String
    Private myUndoLblText() As String
    Private myUndoPosition() As Integer
    Private myUndoFilterHistory() As String
    Private myUndoFilterHistoryEx() As String
    ''' <summary>
    ''' Set once at load and multiplied by line counts in myHeightChange to get box heights in
    ''' pixels.
    ''' </summary>
    Private myFontH As Integer  'フォントの高さ(現在のデバイスコンテキスト　整数型)

    '子フォーム
    Private myfrm_Grid As frmGrid

    ''' <summary>
    ''' This overload passes an Integer array as lParam and is used only once, in frmView_Load. The
    ''' overload below takes an IntPtr and returns Integer.
    ''' </summary>
    Public Shared Function SendMessage( _
    ByVal hWnd As IntPtr, _
    ByVal msg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam() As Integer) As IntPtr
        ' The Integer result is wrapped in an IntPtr; the single caller, at load, ignores it.
        Return New IntPtr(Coredll.SendMessage(hWnd, msg, wParam, lParam))
    End Function

    ''' <summary>
    ''' EM_GETLINECOUNT makes a multiline edit control report its line count, counting wrapped
    ''' lines. It uses neither wParam nor lParam, so callers pass -1 and 0.
    ''' </summary>
    Private Const EM_GETLINECOUNT As Integer = &HBA
    Private Shared Function SendMessage( _
    ByVal hWnd As IntPtr, _
    ByVal Msg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam As IntPtr) As Integer
        ' myAllView and myHeightChange use this overload to read line counts from txb1 and
        ' txbLbl1.
        Return Coredll.SendMessage(hWnd, Msg, wParam, lParam)
    End Function

    ''' <summary>
    ''' Loads the record with this PNDBID. It keeps f because myAllView, navigation and undo all
    ''' dereference myfrm_Grid.
    ''' </summary>
    Public Sub mySetPosition(ByVal mySetPNDBID As Integer, ByVal f As frmGrid)
        ' The adapter's connection string is set from myConStr before the fill, as frmView_Load
        ' does for the option adapter.
        TblPNDBTableAdapter.Connection.ConnectionString = myConStr
        ' FillByViewID loads rows for this PNDBID into tblPNDB. myAllView reads only row 0, so the
        ' form shows one record at a time.
        TblPNDBTableAdapter.FillByViewID(Me.MyPNDBDataSet.tblPNDB, mySetPNDBID)
        myfrm_Grid = f
    End Sub

    '全てを表示
    Private Sub myAllView()
        ' The panel stays hidden while the boxes are rewritten entry by entry for measuring, so
        ' those partial texts are not shown. It is shown again, scrolled to the top, at the end.
        Panel1.Visible = False
        ' With no rows the boxes are cleared and the counter shows "(None)". Edit and image view
        ' refuse to act when the binding source is empty.
        If MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
            txbLbl1.Text = ""
            txb1.Text = ""
            lblRecNum.Text = "(None)"
        Else
            Dim myLen As Integer, myLength As Integer
            Dim myLineCount As Integer
            Dim myControlLineCount As Integer
            Dim mySumLabel As String
            Dim mySumTextBox As String
            ' Indexes match myTitleNameText: 0–2 are formatted dates, 3–10 Title1–Title8, 11
            ' Note1. An empty value means that field is left out.
            Dim myView(11) As String
            Dim mySW As Integer
            Dim myi As Integer

            myLineCount = 0
            myControlLineCount = 0
            mySW = 0
            myi = 0
            mySumTextBox = ""
            mySumLabel = ""

            Dim myrowsview As myPNDBDataSet.tblPNDBRow
            Dim myD As Date
            ' Only row 0 is shown, so the wanted record must be the first row left by the last
            ' fill.
            myrowsview = MyPNDBDataSet.tblPNDB(0)

            ' Only slot 0 is cleared here. A null DateTime2 or DateTime3 leaves its slot as
            ' Nothing, which the later <> "" checks treat the same as an empty string.
            myView(0) = ""
            If Not myrowsview.IsDateTime1Null() Then
                myD = myrowsview.DateTime1
                ' A value whose seconds are zero is shown as the date alone. For example, 9:30:00
                ' drops the hours and minutes, while 9:30:15 is shown with H:mm as 9:30.
                If Second(myD) = 0 Then
                    myView(0) = Format(myD, "yyyy/M/d")
                Else
                    myView(0) = Format(myD, "yyyy/M/d H:mm")
                End If
            End If

            If Not myrowsview.IsDateTime2Null() Then
                myD = myrowsview.DateTime2
                If Second(myD) = 0 Then
                    myView(1) = Format(myD, "yyyy/M/d")
                Else
                    myView(1) = Format(myD, "yyyy/M/d H:mm")
                End If
            End If

            If Not myrowsview.IsDateTime3Null() Then
                myD = myrowsview.DateTime3
                If Second(myD) = 0 Then
                    myView(2) = Format(myD, "yyyy/M/d")
                Else
                    myView(2) = Format(myD, "yyyy/M/d H:mm")
                End If
            End If
            ' A null title and an empty title both become "", so either one hides the field in the
            ' loops below.
            If Not myrowsview.IsTitle1Null() Then
                If myrowsview.Title1 <> "" Then
                    myView(3) = myrowsview.Title1
                Else
                    myView(3) = ""
                End If
            Else
                myView(3) = ""
            End If
            If Not myrowsview.IsTitle2Null() Then
                If myrowsview.Title2 <> "" Then
                    myView(4) = myrowsview.Title2
                Else
                    myView(4) = ""
                End If
            Else
                myView(4) = ""
            End If
            If Not myrowsview.IsTitle3Null() Then
                If myrowsview.Title3 <> "" Then
                    myView(5) = myrowsview.Title3
                Else
                    myView(5) = ""
                End If
            Else
                myView(5) = ""
            End If
            If Not myrowsview.IsTitle4Null() Then
                If myrowsview.Title4 <> "" Then
                    myView(6) = myrowsview.Title4
                Else
                    myView(6) = ""
                End If
            Else
                myView(6) = ""
            End If
            If Not myrowsview.IsTitle5Null() Then
                If myrowsview.Title5 <> "" Then
                    myView(7) = myrowsview.Title5
                Else
                    myView(7) = ""
                End If
            Else
                myView(7) = ""
            End If
            If Not myrowsview.IsTitle6Null() Then
                If myrowsview.Title6 <> "" Then
                    myView(8) = myrowsview.Title6
                Else
                    myView(8) = ""
                End If
            Else
                myView(8) = ""
            End If
            If Not myrowsview.IsTitle7Null() Then
                If myrowsview.Title7 <> "" Then
                    myView(9) = myrowsview.Title7
                Else
                    myView(9) = ""
                End If
            Else
                myView(9) = ""
            End If
            If Not myrowsview.IsTitle8Null() Then
                If myrowsview.Title8 <> "" Then
                    myView(10) = myrowsview.Title8
                Else
                    myView(10) = ""
                End If
            Else
                myView(10) = ""
            End If
            If Not myrowsview.IsNote1Null() Then
                If myrowsview.Note1 <> "" Then
                    myView(11) = myrowsview.Note1
                Else
                    myView(11) = ""
                End If
            Else
                myView(11) = ""
            End If

            ' Slot 12 sets the entry order. "中間" puts the three dates after Title1–Title8 and
            ' before the note. "最後" puts them after the note. Any other value, including empty or
            ' Nothing, puts them first.
            Select Case myTitleNameText(12)
                Case "中間"
                    myi = 3
                    Do
                        ' An entry is shown only when both its heading and its value are
                        ' non-empty. The heading and value are also written alone into the two
                        ' boxes, so EM_GETLINECOUNT measures how many lines each one wraps to at
                        ' the current width and font.
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            ' The shorter column gets the difference in blank lines, so the next
                            ' entry starts on the same row in both boxes. Example: the value wraps
                            ' to 5 lines and the heading to 3, so mySumLabel gets 2 extra CRLFs.
                            ' Equal counts add nothing.
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 10
                    ' In this branch the dates come second, after titles 3–10, using the same
                    ' measure-and-pad step.
                    myi = 0
                    Do
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 2
                    ' In this branch the note comes last, padded the same way.
                    If myTitleNameText(11) <> "" AndAlso myView(11) <> "" Then
                        mySumLabel = mySumLabel & myTitleNameText(11) & vbCrLf & vbCrLf
                        mySumTextBox = mySumTextBox & myView(11) & vbCrLf & vbCrLf
                        txbLbl1.Text = myTitleNameText(11) & vbCrLf & vbCrLf
                        txb1.Text = myView(11) & vbCrLf & vbCrLf
                        myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                        myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                        If myLineCount > myControlLineCount Then
                            For mySW = 1 To (myLineCount - myControlLineCount)
                                mySumLabel = mySumLabel & vbCrLf
                            Next
                        Else
                            For mySW = 1 To (myControlLineCount - myLineCount)
                                mySumTextBox = mySumTextBox & vbCrLf
                            Next
                        End If
                    End If
                Case "最後"
                    ' In this branch titles 3–10 come first, then the note, then the dates.
                    myi = 3
                    Do
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 10
                    ' Here the note comes before the dates.
                    If myTitleNameText(11) <> "" AndAlso myView(11) <> "" Then
                        mySumLabel = mySumLabel & myTitleNameText(11) & vbCrLf & vbCrLf
                        mySumTextBox = mySumTextBox & myView(11) & vbCrLf & vbCrLf
                        txbLbl1.Text = myTitleNameText(11) & vbCrLf & vbCrLf
                        txb1.Text = myView(11) & vbCrLf & vbCrLf
                        myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                        myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                        If myLineCount > myControlLineCount Then
                            For mySW = 1 To (myLineCount - myControlLineCount)
                                mySumLabel = mySumLabel & vbCrLf
                            Next
                        Else
                            For mySW = 1 To (myControlLineCount - myLineCount)
                                mySumTextBox = mySumTextBox & vbCrLf
                            Next
                        End If
                    End If
                    ' Here the dates come last.
                    myi = 0
                    Do
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 2
                Case Else
                    ' The default order starts with dates 0–2.
                    myi = 0
                    Do
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 2
                    ' Titles 3–10 follow the dates in the default order.
                    myi = 3
                    Do
                        If myTitleNameText(myi) <> "" AndAlso myView(myi) <> "" Then
                            mySumLabel = mySumLabel & myTitleNameText(myi) & vbCrLf & vbCrLf
                            mySumTextBox = mySumTextBox & myView(myi) & vbCrLf & vbCrLf
                            txbLbl1.Text = myTitleNameText(myi) & vbCrLf & vbCrLf
                            txb1.Text = myView(myi) & vbCrLf & vbCrLf
                            myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                            myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                            If myLineCount > myControlLineCount Then
                                For mySW = 1 To (myLineCount - myControlLineCount)
                                    mySumLabel = mySumLabel & vbCrLf
                                Next
                            Else
                                For mySW = 1 To (myControlLineCount - myLineCount)
                                    mySumTextBox = mySumTextBox & vbCrLf
                                Next
                            End If
                        End If
                        myi = myi + 1
                    Loop Until myi > 10
                    ' In the default order the note is the final entry.
                    If myTitleNameText(11) <> "" AndAlso myView(11) <> "" Then
                        mySumLabel = mySumLabel & myTitleNameText(11) & vbCrLf & vbCrLf
                        mySumTextBox = mySumTextBox & myView(11) & vbCrLf & vbCrLf
                        txbLbl1.Text = myTitleNameText(11) & vbCrLf & vbCrLf
                        txb1.Text = myView(11) & vbCrLf & vbCrLf
                        myLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
                        myControlLineCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
                        If myLineCount > myControlLineCount Then
                            For mySW = 1 To (myLineCount - myControlLineCount)
                                mySumLabel = mySumLabel & vbCrLf
                            Next
                        Else
                            For mySW = 1 To (myControlLineCount - myLineCount)
                                mySumTextBox = mySumTextBox & vbCrLf
                            Next
                        End If
                    End If
            End Select

            ' Each entry ends with two CRLFs, so 4 characters are cut from the end of each
            ' combined string. With no entry shown, the box is emptied.
            myLen = Len(vbCrLf) * 2
            myLength = Len(mySumLabel) - myLen
            ' Math.Max keeps Left from receiving a negative length when no entry was added and the
            ' string is empty, since Left throws on a negative length. If padding followed the
            ' last entry, the 4 characters cut come from that padding.
            txbLbl1.Text = Microsoft.VisualBasic.Left(mySumLabel, Math.Max(myLength, 0))
            myLength = Len(mySumTextBox) - myLen
            txb1.Text = Microsoft.VisualBasic.Left(mySumTextBox, Math.Max(myLength, 0))

            ' Runs only after both boxes hold their final combined text, because myHeightChange
            ' measures those texts.
            Me.myHeightChange()

            'また、再表示の場合はデータ件数と位置
            If lblRecNum.Text <> "(New)" Then
                Dim myPosition As Integer
                Dim myCount As Integer
                myPosition = Me.myfrm_Grid.TblPNDBBindingSource.Position + 1
                myCount = Me.myfrm_Grid.TblPNDBBindingSource.Count
                lblRecNum.Text = "(" & myPosition.ToString() & "/" & myCount.ToString() & ")"
            End If

        End If
        Me.Panel1.Visible = True
        ' Each record is shown scrolled to the top.
        Me.Panel1.AutoScrollPosition = New System.Drawing.Point(0, 0)

    End Sub

    ''' <summary>
    ''' Gives both boxes the same height: the larger of their two line counts, plus one, times
    ''' myFontH. Example: txb1 has 6 lines and txbLbl1 has 4, so with myFontH 12 both boxes become
    ''' (6+1)×12 = 84 pixels.
    ''' </summary>
    Private Sub myHeightChange()
        Dim myControlHeight As Integer
        Dim myTextBoxLineCount As Long
        Dim myLinCount As Long
        myControlHeight = 0

        ' Both boxes are hidden when either one is empty. This happens when there are no rows or
        ' when no entry passed the heading-and-value check.
        If txbLbl1.Text = "" OrElse txb1.Text = "" Then
            txbLbl1.Visible = False
            txb1.Visible = False
        Else
            txbLbl1.Visible = True
            txb1.Visible = True

            myTextBoxLineCount = SendMessage(txb1.Handle, EM_GETLINECOUNT, -1, 0)
            myLinCount = SendMessage(txbLbl1.Handle, EM_GETLINECOUNT, -1, 0)
            ' One spare line is added to each count before the height is worked out.
            myTextBoxLineCount = myTextBoxLineCount + 1
            myLinCount = myLinCount + 1

            If myTextBoxLineCount > myLinCount Then
                myControlHeight = myTextBoxLineCount * myFontH
            Else
                myControlHeight = myLinCount * myFontH
            End If

            txbLbl1.Height = myControlHeight
            txb1.Height = myControlHeight
        End If
    End Sub

    ''' <summary>
    ''' Stretches txb1 from its left edge to the panel's right edge. Example: panel client width 240
    ''' and txb1.Left 60 give a width of 180. It relies on myScreenChange having already sized the
    ''' panel.
    ''' </summary>
    Private Sub myWidthChange()
        txb1.Height = Panel1.ClientSize.Height + 10
        Dim myWidth As Integer
        myWidth = Panel1.ClientSize.Width - txb1.Left
        txb1.Height = 19
        txb1.Width = myWidth
    End Sub

    Private Sub frmView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Option row 1 supplies the headings, date placement, font and tab settings, so tblOption
        ' is filled before anything reads them.
        Me.TblOptionTableAdapter.Connection.ConnectionString = myConStr
        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)

        ' The panel must be sized to the client area before myWidthChange reads its width.
        myScreenChange()
        myWidthChange()

        Dim myOptionRow As myPNDBDataSet.tblOptionRow

        myOptionRow = Me.MyPNDBDataSet.tblOption.FindByOptionID(1)

        ' Without option row 1, the headings stay Nothing and no entry passes the check in
        ' myAllView, so both boxes stay hidden.
        If Not myOptionRow Is Nothing Then
            '見出し
            myTitleNameText(0) = myOptionRow.DateTime1Name
            myTitleNameText(1) = myOptionRow.DateTime2Name
            myTitleNameText(2) = myOptionRow.DateTime3Name
            myTitleNameText(3) = myOptionRow.Title1Name
            myTitleNameText(4) = myOptionRow.Title2Name
            myTitleNameText(5) = myOptionRow.Title3Name
            myTitleNameText(6) = myOptionRow.Title4Name
            myTitleNameText(7) = myOptionRow.Title5Name
            myTitleNameText(8) = myOptionRow.Title6Name
            myTitleNameText(9) = myOptionRow.Title7Name
            myTitleNameText(10) = myOptionRow.Title8Name
            ' Only the note heading has a fallback. An empty date or title heading hides that
            ' field, but the note can still appear under a default heading.
            If myOptionRow.Note1Name = "" Then
                myTitleNameText(11) = "メモ"
            Else
                myTitleNameText(11) = myOptionRow.Note1Name
            End If

            ' Stored in slot 12 for the Select Case in myAllView, which compares it against the
            ' two placement values.
            myTitleNameText(12) = myOptionRow.DateTimeViewPosition

            'フォントネームとフォントサイズ
            Dim myFontName As String
            Dim myFontSize As Integer
            Dim ctl As Control

            ' An empty font name falls back to a fixed default face, and a size of 0 falls back to
            ' 9 points.
            If myOptionRow.FontName1 = "" Then
                myFontName = "ＭＳ Ｐゴシック"
            Else
                myFontName = myOptionRow.FontName1
            End If

            If myOptionRow.FontSize1 = 0 Then
                myFontSize = 9
            Else
                myFontSize = myOptionRow.FontSize1
            End If

            ' Every control directly on Panel1 except Buttons gets the font. The style option
            ' picks bold or italic, and any other value gives regular.
            For Each ctl In Me.Panel1.Controls
                If Not ctl.GetType() Is GetType(Button) Then
                    Select Case myOptionRow.FontStile1
                        Case "太字"
                            ctl.Font = New Font(myFontName, myFontSize, FontStyle.Bold)
                        Case "斜体"
                            ctl.Font = New Font(myFontName, myFontSize, FontStyle.Italic)
                        Case Else
                            ctl.Font = New Font(myFontName, myFontSize, FontStyle.Regular)
                    End Select
                End If
            Next

            'フォントの高さを算出(コントロールのフォントの高さと異なるため計算の必要あり)
            Dim g As Graphics
            g = Me.CreateGraphics()
            Dim myDpiY As Single
            myDpiY = g.DpiY
            ' At 96 and 192 DPI the line height comes from tbxPNDBID's height minus a fixed
            ' margin. At any other DPI it is points × DPI / 72, e.g. 9 pt at 120 DPI gives
            ' Round(15) = 15.
            If myDpiY = 96 Then
                myFontH = tbxPNDBID.Height - 7
            ElseIf myDpiY = 192 Then
                myFontH = tbxPNDBID.Height - 11
            Else
                myFontH = System.Math.Round(myFontSize * g.DpiY / 72)
            End If
            ' The Graphics from CreateGraphics is disposed right after DpiY is read.
            g.Dispose()

            Dim myTabWidth As Integer
            myTabWidth = 8
            ' The tab width defaults to 8 and is replaced by NoteNameViewText1 when that is
            ' numeric. The value sent to txb1 is four times the width, e.g. 8 gives 32.
            If IsNumeric(myOptionRow.NoteNameViewText1) Then myTabWidth = myOptionRow.NoteNameViewText1
            SendMessage(txb1.Handle, 203, 1, New Integer() {myTabWidth * 4})

        End If

        ' The view is built after the fonts and myFontH are set, because wrapping and heights
        ' depend on them.
        Me.myAllView()
        Me.myAllView()
        ' tbxPNDBID is hidden, but edit and image view still read the current PNDBID from its
        ' Text.
        Me.tbxPNDBID.Visible = False

        ' Starts False. Delete and duplicate set it to True.
        myPubPNDBEdit = False

    End Sub

    '(メニュー)編集

    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Click
        ' Mono's bound box keeps its last text when the list empties.
        If Me.TblPNDBBindingSource.Count = 0 Then
            MessageBox.Show("データがありません")
            Exit Sub
        End If
        Dim myPNDBID As Integer
        ' CInt throws if tbxPNDBID does not hold a number.
        myPNDBID = CInt(Me.tbxPNDBID.Text)
        Dim edfrm_Edit As frmEdit
        edfrm_Edit = New frmEdit
        edfrm_Edit.mySetPosition(myPNDBID)
        edfrm_Edit.ShowDialog()
        ' The record is reloaded only when the editor reports a change, using the PNDBID shown in
        ' the editor's own tbxPNDBID after it closes.
        If edfrm_Edit.myEditChange = True Then
            myPNDBID = CInt(edfrm_Edit.tbxPNDBID.Text)
            Me.MyPNDBDataSet.tblPNDB.Clear()
            Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
            Me.myAllView()
        End If

        ' A form shown with ShowDialog is not disposed on close, so its tables are cleared and it
        ' is disposed here.
        edfrm_Edit.MyPNDBDataSet.tblPNDB.Clear()
        edfrm_Edit.MyPNDBDataSet.tblTag.Clear()
        edfrm_Edit.MyPNDBDataSet.tblOption.Clear()

        edfrm_Edit.Dispose()

    End Sub


    '(メニュー)削除
    Private Sub mnuDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDel.Click
        If MsgBox("表示中のデータを削除しますか？", MsgBoxStyle.YesNo, "削除確認") = MsgBoxResult.Yes Then
            Try
                ' RemoveCurrent deletes the row in tblPNDB, and Update writes the deletion and
                ' accepts it. Rows.Count then drops to 0 and myAllView shows "(None)". Any
                ' exception, including RemoveCurrent on an empty list, is reported as no data.
                Me.TblPNDBBindingSource.RemoveCurrent()
                Me.TblPNDBTableAdapter.Update(Me.MyPNDBDataSet.tblPNDB)
                myAllView()
                ' Set only after the database update has succeeded.
                myPubPNDBEdit = True

            Catch ex As Exception
                MsgBox("データがありません。", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub


    '(メニュー)戻る
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Close()
    End Sub


    '(メニュー)画像表示
    Private Sub mnuImageView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImageView.Click
        ' Does nothing when no record is loaded. The PNDBID again comes from tbxPNDBID.
        If Me.TblPNDBBindingSource.Count <> 0 Then
            Dim myPNDBID As Integer
            myPNDBID = CInt(Me.tbxPNDBID.Text)
            Dim frmViewImageX As New frmViewImage
            frmViewImageX.mySetPosition(myPNDBID)
            frmViewImageX.ShowDialog()
            frmViewImageX.Dispose()
        End If
    End Sub

    '(メニュー)すべて選択
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        ' Focus is given first so the selection is visible in txb1.
        Me.txb1.Focus()
        Me.txb1.SelectAll()
    End Sub


    '(メニュー)データ複製
    Private Sub mnuDataCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDataCopy.Click
        If Me.MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
            MessageBox.Show("複製するデータがありません。")
            Exit Sub
        End If

        ' Holds the 13 fields to copy as strings: 0–2 dates, 3–10 titles, 11 Tag1, 12 Note1.
        Dim myData(12) As String
        Dim myRows As myPNDBDataSet.tblPNDBRow
        myRows = Me.MyPNDBDataSet.tblPNDB.Rows(0)

        Dim myOptionRow As myPNDBDataSet.tblOptionRow
        myOptionRow = Me.MyPNDBDataSet.tblOption.FindByOptionID(1)

        ' Without option row 1 the date slots stay Nothing, and the copy gets no dates.
        If Not myOptionRow Is Nothing Then
            ' When a date's option is either of the two automatic values, the copy gets the
            ' current time instead of the source date.
            If myOptionRow.DateTime1Auto = "作成時" OrElse myOptionRow.DateTime1Auto = "更新時" Then
                myData(0) = Now.ToString()
            Else
                If myRows.IsDateTime1Null Then
                    myData(0) = ""
                Else
                    myData(0) = myRows.DateTime1.ToString()
                End If
            End If
            If myOptionRow.DateTime2Auto = "作成時" OrElse myOptionRow.DateTime2Auto = "更新時" Then
                myData(1) = Now.ToString()
            Else
                If myRows.IsDateTime2Null Then
                    myData(1) = ""
                Else
                    myData(1) = myRows.DateTime2.ToString()
                End If
            End If
            If myOptionRow.DateTime3Auto = "作成時" OrElse myOptionRow.DateTime3Auto = "更新時" Then
                myData(2) = Now.ToString()
            Else
                If myRows.IsDateTime3Null Then
                    myData(2) = ""
                Else
                    myData(2) = myRows.DateTime3.ToString()
                End If
            End If
        End If

        If myRows.IsTitle1Null Then
            myData(3) = ""
        Else
            myData(3) = myRows.Title1
        End If
        If myRows.IsTitle2Null Then
            myData(4) = ""
        Else
            myData(4) = myRows.Title2
        End If
        If myRows.IsTitle3Null Then
            myData(5) = ""
        Else
            myData(5) = myRows.Title3
        End If
        If myRows.IsTitle4Null Then
            myData(6) = ""
        Else
            myData(6) = myRows.Title4
        End If
        If myRows.IsTitle5Null Then
            myData(7) = ""
        Else
            myData(7) = myRows.Title5
        End If
        If myRows.IsTitle6Null Then
            myData(8) = ""
        Else
            myData(8) = myRows.Title6
        End If
        If myRows.IsTitle7Null Then
            myData(9) = ""
        Else
            myData(9) = myRows.Title7
        End If
        If myRows.IsTitle8Null Then
            myData(10) = ""
        Else
            myData(10) = myRows.Title8
        End If
        If myRows.IsTag1Null Then
            myData(11) = ""
        Else
            myData(11) = myRows.Tag1
        End If
        If myRows.IsNote1Null Then
            myData(12) = ""
        Else
            myData(12) = myRows.Note1
        End If

        ' myRows now refers to the new row. The source values were already copied into myData, so
        ' the original row is no longer needed.
        myRows = Me.MyPNDBDataSet.tblPNDB.NewtblPNDBRow

        ' Dates go through ToString and then DateTime.Parse in the current culture. An empty or
        ' Nothing slot leaves the date null.
        If myData(0) <> "" Then myRows.DateTime1 = DateTime.Parse(myData(0))
        If myData(1) <> "" Then myRows.DateTime2 = DateTime.Parse(myData(1))
        If myData(2) <> "" Then myRows.DateTime3 = DateTime.Parse(myData(2))
        myRows.Title1 = myData(3)
        myRows.Title2 = myData(4)
        myRows.Title3 = myData(5)
        myRows.Title4 = myData(6)
        myRows.Title5 = myData(7)
        myRows.Title6 = myData(8)
        myRows.Title7 = myData(9)
        myRows.Title8 = myData(10)
        myRows.Tag1 = myData(11)
        myRows.Note1 = myData(12)

        Dim myID As Integer
        ' The new PNDBID is the database's current maximum plus one, e.g. a maximum of 41 gives
        ' 42.
        myID = Me.TblPNDBTableAdapter.ScalarQueryMaxID
        myID = myID + 1
        myRows.PNDBID = myID
        Me.MyPNDBDataSet.tblPNDB.Rows.Add(myRows)

        ' Update with a single row inserts only the copy.
        Me.TblPNDBTableAdapter.Update(myRows)

        ' The editor opens on the copy, and the copy is reloaded afterward whether or not it was
        ' edited.
        Dim frm As New frmEdit
        frm.mySetPosition(myID)
        frm.ShowDialog()

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myID)
        ' "(New)" is set before myAllView so the counter is not taken from the grid. Navigation,
        ' search and undo are then disabled.
        Me.lblRecNum.Text = "(New)"

        Me.myAllView()

        Me.mnuFirst.Enabled = False
        Me.mnuPrevious.Enabled = False
        Me.mnuNext.Enabled = False
        Me.mnuLast.Enabled = False
        Me.mnuSerch.Enabled = False
        Me.mnuSearchUndo.Enabled = False
        myPubPNDBEdit = True

        frm.MyPNDBDataSet.tblPNDB.Clear()
        frm.MyPNDBDataSet.tblTag.Clear()
        frm.MyPNDBDataSet.tblOption.Clear()
        frm.Dispose()

    End Sub

    '(メニュー)元に戻す
    Private Sub mnuSearchUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSearchUndo.Click
        Call mySearchUndo()
    End Sub

    ''' <summary>
    ''' Restores the newest saved grid state and the global filter strings, reloads the record at
    ''' the restored position, then pops that entry. It expects at least one entry. mnuSearch calls
    ''' it straight after pushing, to roll back a failed or empty search.
    ''' </summary>
    Private Sub mySearchUndo()
        Dim mycnt As Integer
        Dim myPNDBID As Integer
        mycnt = UBound(myUndoFilterHistoryEx)
        ' The grid's mycmbTagChangeSkip is set to True only while the tag combo value is assigned,
        ' then set back to False.
        myfrm_Grid.mycmbTagChangeSkip = True
        myfrm_Grid.cbxTagSelect.SelectedValue = myUndoSelectTag(mycnt)
        myfrm_Grid.mycmbTagChangeSkip = False
        myfrm_Grid.lblBunrui.Text = myUndoLblText(mycnt)
        ' Saved filters keep their conditions separated by CRLF, which become " And " for
        ' BindingSource.Filter. Example: "A=1" & CRLF & "B=2" becomes "A=1 And B=2".
        myfrm_Grid.TblPNDBBindingSource.Filter = Replace(myUndoFilterHistoryEx(mycnt), vbCrLf, " And ")
        myPubFilterHistory = myUndoFilterHistory(mycnt)
        myPubFilterHistoryEx = myUndoFilterHistoryEx(mycnt)
        myfrm_Grid.TblPNDBBindingSource.Position = myUndoPosition(mycnt)

        ' The PNDBID is read from column 0 of the grid row at the restored position.
        myPNDBID = CInt(myfrm_Grid.TblPNDBDataGrid.Item(myUndoPosition(mycnt), 0))

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
        myAllView()

        ' When entry 0 is used it is kept, and only the menu is disabled. The next search then
        ' appends at index 1 above it.
        If mycnt <= 0 Then
            Me.mnuSearchUndo.Enabled = False
        Else
            ' All five arrays shrink by one so their indexes stay aligned.
            ReDim Preserve myUndoSelectTag(mycnt - 1)
            ReDim Preserve myUndoLblText(mycnt - 1)
            ReDim Preserve myUndoFilterHistory(mycnt - 1)
            ReDim Preserve myUndoFilterHistoryEx(mycnt - 1)
            ReDim Preserve myUndoPosition(mycnt - 1)
        End If

    End Sub

    '(メニュー)検索
    Private Sub mnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSerch.Click
        Dim frm As New frmSearch

        Dim myCurentFilter As String
        Dim myCurentFilterEx As String

        ' The selected text in txb1 is passed to the search form through its Tag, or "" when
        ' nothing is selected.
        If txb1.SelectionLength > 0 Then
            frm.Tag = txb1.SelectedText
        Else
            frm.Tag = ""
        End If

        frm.chkFilterClear.Checked = True
        frm.btnFilterDel.Enabled = False
        frm.lsbFilterHistory.Enabled = False

        ' The global filter strings are copied before the dialog. If they are unchanged afterward,
        ' nothing is pushed and no record is reloaded.
        myCurentFilter = myPubFilterHistory
        myCurentFilterEx = myPubFilterHistoryEx
        frm.ShowDialog()

        If myCurentFilter <> myPubFilterHistory Then
            Dim myMaxCount As Integer
            ' The first push creates empty arrays with ReDim x(-1), so myMaxCount starts at 0.
            ' Later pushes append at UBound + 1.
            If IsNothing(myUndoFilterHistoryEx) Then
                myMaxCount = 0
                ReDim myUndoSelectTag(-1)
                ReDim myUndoLblText(-1)
                ReDim myUndoPosition(-1)
                ReDim myUndoFilterHistory(-1)
                ReDim myUndoFilterHistoryEx(-1)
            Else
                myMaxCount = UBound(myUndoFilterHistoryEx) + 1
            End If

            ReDim Preserve myUndoSelectTag(myMaxCount)
            ReDim Preserve myUndoLblText(myMaxCount)
            ReDim Preserve myUndoPosition(myMaxCount)
            ReDim Preserve myUndoFilterHistory(myMaxCount)
            ReDim Preserve myUndoFilterHistoryEx(myMaxCount)

            ' The grid's state before the new filter is saved: tag, label, position, and the old
            ' filter strings.
            myUndoSelectTag(myMaxCount) = myfrm_Grid.cbxTagSelect.SelectedValue
            myUndoLblText(myMaxCount) = myfrm_Grid.lblBunrui.Text
            myUndoPosition(myMaxCount) = Me.myfrm_Grid.TblPNDBBindingSource.Position
            myUndoFilterHistory(myMaxCount) = myCurentFilter
            myUndoFilterHistoryEx(myMaxCount) = myCurentFilterEx

            Dim myFilter As String
            myFilter = Replace(myPubFilterHistoryEx, vbCrLf, " And ")

            Try
                Dim myPNDBID As Integer

                ' An unusable filter text throws here. The Catch pops the state that was just
                ' pushed and shows a message.
                myfrm_Grid.TblPNDBBindingSource.Filter = myFilter

                'フィルターで取得したデータをグリッドに反映させる グリッドの位置表示を連動(他のメニュー実行時に行わせる)
                myfrm_Grid.mycmbTagChangeSkip = True
                ' The combo value is set with mycmbTagChangeSkip raised, as in mySearchUndo.
                myfrm_Grid.cbxTagSelect.SelectedValue = "00000001"
                myfrm_Grid.mycmbTagChangeSkip = False

                ' The label shows one fixed text when the new extended filter is empty and another
                ' while a filter is active.
                If myPubFilterHistoryEx = "" Then
                    myfrm_Grid.lblBunrui.Text = "タグ"
                Else
                    myfrm_Grid.lblBunrui.Text = "抽出中"
                End If

                myfrm_Grid.TblPNDBBindingSource.MoveFirst()

                Dim myPosition As Integer
                myPosition = myfrm_Grid.TblPNDBBindingSource.Position

                ' With no matching rows, MoveFirst leaves Position at -1. The pushed state is
                ' undone, and Exit Try skips the reload and leaves the undo menu as it was.
                If myPosition < 0 Then
                    MessageBox.Show("該当するデータがありません。")
                    Call mySearchUndo()
                    Exit Try
                End If

                ' The first filtered row's PNDBID, from grid column 0, picks the record to show.
                myPNDBID = CInt(myfrm_Grid.TblPNDBDataGrid.Item(myPosition, 0))

                Me.MyPNDBDataSet.tblPNDB.Clear()
                Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
                myAllView()

                ' Undo is enabled only after a search that found a record.
                Me.mnuSearchUndo.Enabled = True
            Catch ex As Exception
                Call mySearchUndo()
                MessageBox.Show("検索語に不適切な文字が含まれているため処理できません。")
            End Try
        End If

        ' The search form is disposed here because ShowDialog does not dispose it.
        frm.MyPNDBDataSet.tblTag.Clear()
        frm.MyPNDBDataSet.tblOption.Clear()
        frm.Dispose()

    End Sub

    '(メニュー)複写
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ' Copies only while txb1 has focus, and copies only its selected text.
        If Me.txb1.Focused = True Then
            System.Windows.Forms.Clipboard.SetDataObject(txb1.SelectedText)
        End If
    End Sub

    '(メニュー)前へ
    Private Sub mnuPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrevious.Click

        ' At the first row MovePrevious keeps the same position, so the current record is
        ' reloaded. Each move then reloads tblPNDB from the PNDBID in grid column 0 at the new
        ' position.
        Me.myfrm_Grid.TblPNDBBindingSource.MovePrevious()

        Dim myPosition As Integer
        Dim myPNDBID As Integer
        myPosition = Me.myfrm_Grid.TblPNDBBindingSource.Position
        myPNDBID = myfrm_Grid.TblPNDBDataGrid.Item(myPosition, 0)

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
        myAllView()

    End Sub

    '(メニュー)最初へ
    Private Sub mnuFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFirst.Click

        ' Same reload steps as the previous-record handler, after moving to the first row.
        Me.myfrm_Grid.TblPNDBBindingSource.MoveFirst()

        Dim myPosition As Integer
        Dim myPNDBID As Integer
        myPosition = Me.myfrm_Grid.TblPNDBBindingSource.Position
        myPNDBID = myfrm_Grid.TblPNDBDataGrid.Item(myPosition, 0)

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
        myAllView()

    End Sub

    '(メニュー)次へ
    Private Sub mnuNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNext.Click
        ' At the last row MoveNext keeps the position, so the same record reloads.
        Me.myfrm_Grid.TblPNDBBindingSource.MoveNext()

        Dim myPosition As Integer
        Dim myPNDBID As Integer
        myPosition = Me.myfrm_Grid.TblPNDBBindingSource.Position
        myPNDBID = myfrm_Grid.TblPNDBDataGrid.Item(myPosition, 0)

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
        myAllView()
    End Sub

    '(メニュー)最後へ
    Private Sub mnuLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLast.Click
        ' Same reload steps, after moving to the last row.
        Me.myfrm_Grid.TblPNDBBindingSource.MoveLast()

        Dim myPosition As Integer
        Dim myPNDBID As Integer
        myPosition = Me.myfrm_Grid.TblPNDBBindingSource.Position
        myPNDBID = myfrm_Grid.TblPNDBDataGrid.Item(myPosition, 0)

        Me.MyPNDBDataSet.tblPNDB.Clear()
        Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)
        myAllView()

    End Sub


    '(メニュー)データ追加
    Private Sub mnuAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddNew.Click
        Dim mfrmEdit As New frmEdit
        ' The editor gets the fixed argument -60001 rather than an existing PNDBID. The new
        ' record's PNDBID is read from the editor's tbxPNDBID afterward.
        mfrmEdit.mySetPosition(-60001)
        mfrmEdit.ShowDialog()

        If mfrmEdit.myEditChange = True Then
            Dim myPNDBID As Integer
            myPNDBID = CInt(mfrmEdit.tbxPNDBID.Text)

            Me.MyPNDBDataSet.tblPNDB.Clear()
            Me.TblPNDBTableAdapter.FillByViewID(MyPNDBDataSet.tblPNDB, myPNDBID)

            ' As in duplicate, "(New)" stops myAllView from showing a grid position, and
            ' navigation, search and undo are disabled.
            Me.lblRecNum.Text = "(New)"
            Me.myAllView()

            Me.mnuFirst.Enabled = False
            Me.mnuPrevious.Enabled = False
            Me.mnuNext.Enabled = False
            Me.mnuLast.Enabled = False
            Me.mnuSerch.Enabled = False
            Me.mnuSearchUndo.Enabled = False
        End If

        ' The editor's tables are cleared and the form disposed whether or not a record was added.
        mfrmEdit.MyPNDBDataSet.tblPNDB.Clear()
        mfrmEdit.MyPNDBDataSet.tblTag.Clear()
        mfrmEdit.MyPNDBDataSet.tblOption.Clear()
        mfrmEdit.Dispose()

    End Sub

    ''' <summary>
    ''' The panel fills the client area below its top edge. Example: a 240×300 client area with
    ''' Panel1.Top at 30 gives a 240×270 panel.
    ''' </summary>
    Private Sub myScreenChange()
        Panel1.Width = Me.ClientSize.Width
        Panel1.Height = Me.ClientSize.Height - Panel1.Top
    End Sub

    ''' <summary>
    ''' Focus is sent on to txb1, so the heading box never keeps focus, and select-all and copy act
    ''' on txb1.
    ''' </summary>
    Private Sub txbLbl1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbLbl1.GotFocus
        txb1.Focus()
    End Sub

End Class
