''' <summary>
''' A grid form for the tag master: it lists tblTag rows in sorted order, hides two reserved IDs,
''' and lets the user edit, add, delete or bulk-delete tags. Load points each table adapter at
''' myConStr, fills the grid and applies the font from option row 1. Edit and add open frmTagEdit.
''' When the dialog sets its myTagMasterEdit flag, the grid reloads and moves the cursor to the
''' dialog's TagID. Deletion checks tblPNDB rows whose Tag1 contains the tag, and removes the tag
''' from them first if the user agrees.
''' </summary>
Public Class frmTagGrid

    Private Sub frmTagGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grid is sized to the form's client area before any data is loaded.
        Call myScreenChange()

        ' Each adapter has its own connection, so every one must get myConStr before its first
        ' Fill or Update.
        Me.TblPNDBTableAdapter.Connection.ConnectionString = myConStr

        Me.TblTagTableAdapter.Connection.ConnectionString = myConStr

        Me.TblOptionTableAdapter.Connection.ConnectionString = myConStr

        ' The designer's style applies only under the list name the binding source exposes:
        ' tblTag on the device, the row type name under Mono (as in frmGrid's myOptionSettei).
        Me.TblTagTableStyleDataGridTableStyle.MappingName = CType(Me.TblTagBindingSource, System.ComponentModel.ITypedList).GetListName(Nothing)

        ' Only the runtime check gates the fill, so the designer never queries the database.
        If myPNDBDataSetUtil.DesignerUtil.IsRunTime Then
            Me.TblTagTableAdapter.FillBySort(Me.MyPNDBDataSet.tblTag)
        End If

        ' The filter hides two IDs from the view. Count, Position and RemoveCurrent all act on the
        ' filtered view, so these rows cannot be edited or deleted here, even by delete-all.
        Me.TblTagBindingSource.Filter = "TagID <> '00000001' And TagID <> '00000002'"

        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)
        ' Only option row 1 supplies the font. If it is missing, the grid keeps its designer font.
        Dim tblOptionDr1 As myPNDBDataSet.tblOptionRow = Me.MyPNDBDataSet.tblOption.FindByOptionID(1)
        If tblOptionDr1 IsNot Nothing Then
            Dim FaceName1 As String
            ' Missing settings fall back: an empty face name gives the default face, and a size of
            ' 0 gives 9.
            If tblOptionDr1.FontName1 = "" Then
                FaceName1 = "ＭＳ　Ｐゴシック"
            Else
                FaceName1 = tblOptionDr1.FontName1
            End If
            Dim FontSize1 As Integer
            If tblOptionDr1.FontSize1 = 0 Then
                FontSize1 = 9
            Else
                FontSize1 = tblOptionDr1.FontSize1
            End If
            ' The style is compared literally with the words for bold and italic. Any other value
            ' gives a regular font.
            Select Case tblOptionDr1.FontStile1
                Case "太字"
                    Me.TblTagDataGrid.Font = New Font(FaceName1, FontSize1, FontStyle.Bold)
                Case "斜体"
                    Me.TblTagDataGrid.Font = New Font(FaceName1, FontSize1, FontStyle.Italic)
                Case Else
                    Me.TblTagDataGrid.Font = New Font(FaceName1, FontSize1, FontStyle.Regular)
            End Select

        End If

    End Sub
    Private Sub myScreenChange()

        Me.TblTagDataGrid.Width = Me.ClientSize.Width
        Me.TblTagDataGrid.Height = Me.ClientSize.Height

    End Sub

    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TblTagDataGrid.DoubleClick, mnuEdit.Click

        ' The guard stops the code from reading a row when the view is empty and Position has no
        ' valid row.
        If Me.TblTagBindingSource.Count = 0 Then
            MsgBox("修正するデータがありません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim myPos As Integer = Me.TblTagBindingSource.Position
        ' The first grid column of the current row is read as the TagID to open.
        Dim myTagID As String = Me.TblTagDataGrid.Item(myPos, 0)
        Dim myFrm As New frmTagEdit
        ' The flag is reset before the dialog opens, because only a true value afterwards triggers
        ' the reload below.
        myFrm.myTagMasterEdit = False
        myFrm.mySetPosition(myTagID)
        myFrm.ShowDialog()
        If myFrm.myTagMasterEdit Then
            'タグマスタの変更があった場合
            Me.MyPNDBDataSet.tblTag.Clear()
            Me.TblTagTableAdapter.FillBySort(Me.MyPNDBDataSet.tblTag)
            'カーソル再設定
            myTagID = ""
            If myFrm.tbxTagID.Text <> "" Then
                myTagID = myFrm.tbxTagID.Text
            End If
            If myTagID <> "" Then
                myPos = Me.TblTagBindingSource.Find("TagID", myTagID)
                If myPos >= 0 Then
                    Me.TblTagBindingSource.Position = myPos
                End If
            End If
        End If

        ' The dialog's own tables are emptied before it is disposed.
        myFrm.MyPNDBDataSet.tblTag.Clear()
        myFrm.MyPNDBDataSet.tblOption.Clear()
        myFrm.Dispose()

    End Sub

    Private Sub mnuAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddNew.Click
        Dim myFrm As New frmTagEdit
        myFrm.myTagMasterEdit = False
        ' The key 00000000 is passed in place of a real tag, for a new entry.
        myFrm.mySetPosition("00000000")

        myFrm.ShowDialog()

        If myFrm.myTagMasterEdit Then
            'タグマスタの変更があった場合
            Me.MyPNDBDataSet.tblTag.Clear()
            Me.TblTagTableAdapter.FillBySort(Me.MyPNDBDataSet.tblTag)
            'カーソル再設定
            Dim myPos As Integer
            Dim myTagID As String = ""
            If myFrm.tbxTagID.Text <> "" Then
                myTagID = myFrm.tbxTagID.Text
            End If
            If myTagID <> "" Then
                myPos = Me.TblTagBindingSource.Find("TagID", myTagID)
                If myPos >= 0 Then
                    Me.TblTagBindingSource.Position = myPos
                End If
            End If
        End If

        myFrm.MyPNDBDataSet.tblPNDB.Clear()
        myFrm.MyPNDBDataSet.tblTag.Clear()
        myFrm.MyPNDBDataSet.tblOption.Clear()
        myFrm.Dispose()
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub mnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDel.Click

        If Me.TblTagBindingSource.Count = 0 Then
            MsgBox("削除するデータがありません。")
            Exit Sub
        End If

        Dim myPos As Integer = Me.TblTagBindingSource.Position
        Dim myTagID As String = Me.TblTagDataGrid.Item(myPos, 0)

        ' The pattern %ID% loads candidate rows, and Select re-applies the same test in memory.
        ' For example, ID 00000005 matches Tag1 "00000003/00000005/".
        Me.TblPNDBTableAdapter.FillBySelectTag(Me.MyPNDBDataSet.tblPNDB, "%" + myTagID + "%")
        Dim myTestDr() As myPNDBDataSet.tblPNDBRow
        myTestDr = Me.MyPNDBDataSet.tblPNDB.Select("Tag1 Like '%" & myTagID & "%'")

        If myTestDr.Length = 0 Then
            If MsgBox("選択したタグを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.TblTagBindingSource.RemoveCurrent()
                Me.TblTagTableAdapter.Update(Me.MyPNDBDataSet.tblTag)
            End If
        Else
            If MsgBox("選択したタグが登録されているデータが存在します。登録を解除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                Dim i As Integer
                For i = 0 To myTestDr.Length - 1
                    ' Tags are stored as the ID followed by "/". Removing "00000005/" leaves
                    ' "00000003/".
                    myTestDr(i).Tag1 = Replace(myTestDr(i).Tag1, myTagID + "/", "")
                Next

                ' Only the changed rows are sent, and the tag row is removed only after they are
                ' saved.
                Me.TblPNDBTableAdapter.Update(CType(Me.MyPNDBDataSet.tblPNDB.GetChanges, myPNDBDataSet.tblPNDBDataTable))
                Me.TblTagBindingSource.RemoveCurrent()
                Me.TblTagTableAdapter.Update(Me.MyPNDBDataSet.tblTag)
                ' The flag tells frmGrid that tags on data rows have changed.
                frmGrid.myPNDBTagChange = True
            End If
        End If
        Me.MyPNDBDataSet.tblPNDB.Clear()

    End Sub

    Private Sub mnuDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelAll.Click

        If Me.TblTagBindingSource.Count = 0 Then
            MessageBox.Show("削除するタグがありません。")
            Exit Sub
        End If

        If MsgBox("表示されているタグを全て削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Cursor.Current = Cursors.WaitCursor

            ' Any row returned for the pattern %/ blocks the whole deletion.
            Me.TblPNDBTableAdapter.FillBySelectTag(Me.MyPNDBDataSet.tblPNDB, "%/")

            If Me.MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
                Dim myCount As Integer = Me.TblTagBindingSource.Count
                Dim i As Integer
                ' The count is taken before the loop, and row 0 is removed each time because the
                ' view shrinks by one after each removal.
                For i = 0 To myCount - 1
                    Me.TblTagBindingSource.Position = 0
                    Me.TblTagBindingSource.RemoveCurrent()
                Next
                ' A single Update sends all the deletions together.
                Me.TblTagTableAdapter.Update(Me.MyPNDBDataSet.tblTag)
            Else
                MessageBox.Show("タグが使用されているためすべて削除はできません。")
            End If

            Cursor.Current = Cursors.Default

            Me.MyPNDBDataSet.tblPNDB.Clear()

        End If


    End Sub
End Class
