Imports System.Drawing.Imaging

''' <summary>追加 and 修正 through the record editor, from the main window and from the viewer.</summary>
Public Class EditTests

    ''' <summary>A step for the editor: body fills it, then 保存, then 戻る if it is still open.</summary>
    Private Shared Function Editor(ByVal body As Action(Of frmEdit)) As Action(Of Form)
        ' Builds a step for w.Click. After the body fills the editor it clicks 保存; if the editor
        ' is still visible (for example, because the save was refused with a message), it also
        ' clicks 戻る so the step always ends with the editor closed.
        Return [On](Of frmEdit)(Sub(d)
                                   body(d)
                                   d.mnuSave.PerformClick()
                                   If d.Visible Then d.mnuClose.PerformClick()
                               End Sub)
    End Function

    Private Shared Function Record(ByVal w As MainWindow, ByVal id As Integer) As myPNDBDataSet.tblPNDBRow
        ' Reads the table again from the data file, so assertions see what was actually saved
        ' rather than the form's copy; Single fails if the ID is missing or appears twice.
        Return w.Db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().Single(Function(r) r.PNDBID = id)
    End Function

    Private Shared Function Current(ByVal w As MainWindow) As Integer
        ' The main list's current row, read through the binding source's DataRowView by column
        ' name.
        Return CInt(CType(w.Main.TblPNDBBindingSource.Current, DataRowView)("PNDBID"))
    End Function

    <Fact>
    Public Sub NewRecordIsSavedWithTheNextIdAndTheListIsOnIt()
        Using w As New MainWindow()
            ' An existing record with ID 5 makes the new one's expected ID 6, one past the
            ' largest, as checked below.
            w.Db.AddRecord(5, "既存")
            ' The only tag, so the tag list should offer exactly one name.
            w.Db.AddTag("10000000", 10, "仕事")
            ' Not named .png: Mono's file dialog would start drawing a thumbnail of it from a thread
            ' that fails once the dialog has closed. The program reads the bytes as they are.
            Dim png As String = IO.Path.Combine(w.Db.Folder, "pic.img")
            ' A 30×20 bitmap saved as PNG bytes; its size is checked after the round trip through
            ' Picture1 to show the bytes were kept intact.
            Using bmp As New Bitmap(30, 20)
                bmp.Save(png, ImageFormat.Png)
            End Using
            w.Start()
            Dim listed As String() = Nothing
            ' Steps are listed in the order the dialogs open: the editor, then the calendar from
            ' btnCal2, the tag list from btnTag, and the file chooser from btnPicture.
            w.Click(w.Main.mnuAddNew,
                    Editor(Sub(d)
                               ' Typed in year/month/day form; it is expected back as 2 January
                               ' 2024 03:04:05.
                               d.tbxDateTime1.Text = "2024/1/2 3:04:05"
                               d.btnCal2.PerformClick()
                               d.tbxTitle1.Text = "題"
                               d.tbxTitle8.Text = "八"
                               ' The memo is typed with a bare LF; the assertion below expects
                               ' CRLF in the saved memo.
                               d.tbxNote1.Text = "メモ" & vbLf & "12"
                               d.btnTag.PerformClick()
                               d.btnPicture.PerformClick()
                           End Sub),
                    [On](Of frmCal)(Sub(c)
                                        c.MonthCalendar1.SetDate(#3/4/2024#)
                                        c.btnOK.PerformClick()
                                    End Sub),
                    [On](Of frmList)(Sub(l)
                                         ' The list shows tag names, while the saved Tag1 holds
                                         ' the tag ID followed by "/".
                                         listed = l.ListBox1.Items.Cast(Of String)().ToArray()
                                         l.ListBox1.SelectedIndex = 0
                                         l.btnNyuuryoku.PerformClick()
                                     End Sub),
                    ChooseFile(png, 2))

            Assert.Equal({"仕事"}, listed)
            Assert.Equal({5, 6}, w.Listed())
            Assert.Equal(6, Current(w))
            Dim row = Record(w, 6)
            Assert.Equal(#1/2/2024 3:04:05 AM#, row.DateTime1)
            Assert.Equal(#3/4/2024#, row.DateTime2)
            ' Only DateTime1 and DateTime2 were filled, so DateTime3 must stay null.
            Assert.True(row.IsDateTime3Null)
            Assert.Equal({"題", "八", "メモ" & vbCrLf & "12", "10000000/"}, {row.Title1, row.Title8, row.Note1, row.Tag1})
            Using m As New IO.MemoryStream(row.Picture1), img As New Bitmap(m)
                Assert.Equal(New Size(30, 20), img.Size)
            End Using
            ' Totalling メモ over this record is expected to give "12", the number on the memo's
            ' second line.
            Assert.Equal({"12"}, TotalTests.Total(w, "メモ", {"合計"}, 2).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub PictureThatCannotBeDrawnIsKeptWithAMessage()
        Using w As New MainWindow()
            Dim bad As String = IO.Path.Combine(w.Db.Folder, "bad.img")
            ' Three bytes that no image decoder can read.
            IO.File.WriteAllBytes(bad, {1, 2, 3})
            w.Start()
            ' The editor's picture button leads to the file chooser, then to a message box that
            ' Answer() closes.
            w.Click(w.Main.mnuAddNew, Editor(Sub(d) d.btnPicture.PerformClick()), ChooseFile(bad, 2), Answer())
            Assert.StartsWith("画像を表示できません。", Said.Single())
            ' The message is shown but the raw bytes are still stored; the record gets ID 1
            ' because the file starts empty.
            Assert.Equal(New Byte() {1, 2, 3}, Record(w, 1).Picture1)
        End Using
    End Sub

    <Fact>
    Public Sub EditIsSavedShownAndItsUpdateDateMoves()
        Using w As New MainWindow()
            ' With 更新時, saving an edit must move DateTime1 from its old 2000 value to the time of
            ' the save.
            w.Db.SetOptions(Sub(o) o.DateTime1Auto = "更新時")
            ' A second record exists so that Choose(3) must really select record 3 rather than the
            ' only one.
            w.Db.AddRecord(1, "他")
            w.Db.AddRecord(3, "古い", "メモ", "", #1/1/2000#)
            w.Start()
            w.Choose(3)
            ' One second is taken off start because the stored time keeps only whole seconds.
            Dim start As Date = Now.AddSeconds(-1)
            Dim shown As String = Nothing
            w.Click(w.Main.mnuEdit, Editor(Sub(d)
                                               shown = d.tbxTitle1.Text
                                               d.tbxTitle1.Text = "新しい"
                                           End Sub))
            Dim row = Record(w, 3)
            Assert.Equal("古い", shown)
            Assert.Equal({"新しい", "メモ"}, {row.Title1, row.Note1})
            Assert.InRange(row.DateTime1, start, Now)
            Assert.Equal(3, Current(w))
            ' Column 2 of the grid at the current position must already show the new title,
            ' proving the grid was refreshed after the save.
            Assert.Equal("新しい", w.Main.TblPNDBDataGrid(w.Main.TblPNDBBindingSource.Position, 2))
        End Using
    End Sub

    <Fact>
    Public Sub BadDateIsRefused()
        Using w As New MainWindow()
            w.Start()
            w.Click(w.Main.mnuAddNew, Editor(Sub(d)
                                                 d.tbxTitle1.Text = "題"
                                                 ' Not a date, so 保存 is refused and the editor stays
                                                 ' open; Editor then clicks 戻る, which asks whether to
                                                 ' discard, answered Yes.
                                                 d.tbxDateTime2.Text = "あした"
                                             End Sub), Answer(), Answer(DialogResult.Yes))
            Assert.Equal({"日時2には日付を入力してください。", "変更した内容は保存されませんが、この画面を閉じてもよろしいですか？"}, Said.ToArray())
            ' Nothing was saved.
            Assert.Equal(0, w.Db.Records().Count)
        End Using
    End Sub

    <Fact>
    Public Sub NewRecordStartsWithTemplateAndCreationDates()
        Using w As New MainWindow()
            ' Template1 should become the new record's memo, and 作成時 for DateTime3 should stamp it
            ' when the record is created.
            w.Db.SetOptions(Sub(o)
                                o.Template1 = "雛形"
                                o.DateTime3Auto = "作成時"
                            End Sub)
            w.Start()
            Dim start As Date = Now.AddSeconds(-1)
            ' An empty body saves the editor exactly as it opened.
            w.Click(w.Main.mnuAddNew, Editor(Sub(d) Exit Sub))
            Dim row = Record(w, 1)
            Assert.Equal("雛形", row.Note1)
            ' No option is set for DateTime1, so it stays null.
            Assert.True(row.IsDateTime1Null)
            Assert.InRange(row.DateTime3, start, Now)
        End Using
    End Sub

    <Fact>
    Public Sub TagIsToggledOnAndOff()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            w.Db.AddRecord(1, "題", tag1:="10000000/")
            w.Start()
            ' pick(i) selects row i of the tag list and enters it; rows follow the sort keys 10
            ' and 20.
            Dim pick = Function(index As Integer) [On](Of frmList)(Sub(l)
                                                                      l.ListBox1.SelectedIndex = index
                                                                      l.btnNyuuryoku.PerformClick()
                                                                  End Sub)
            Dim shown As New List(Of String)
            ' The record starts with 仕事; picking row 1 adds 趣味, then picking row 0 removes 仕事,
            ' which was already on, so each pick toggles its tag.
            w.Click(w.Main.mnuEdit, Editor(Sub(d)
                                               shown.Add(d.tbxTag.Text)
                                               d.btnTag.PerformClick()
                                               shown.Add(d.tbxTag.Text)
                                               d.btnTag.PerformClick()
                                               shown.Add(d.tbxTag.Text)
                                           End Sub), pick(1), pick(0))
            Assert.Equal({"仕事", "仕事/趣味", "趣味"}, shown.ToArray())
            ' Only the remaining tag's ID with its trailing slash is stored.
            Assert.Equal("10000001/", Record(w, 1).Tag1)
        End Using
    End Sub

    <Fact>
    Public Sub ViewerEditsDuplicatesAndAdds()
        Using w As New MainWindow()
            w.Db.SetOptions(Sub(o) o.DateTime1Auto = "作成時")
            w.Db.AddRecord(1, "a", dateTime1:=#1/1/2000#)
            w.Start()
            Dim start As Date = Now.AddSeconds(-1)
            Dim seen As New List(Of String)
            ' The viewer's edit, copy and new-record menus each open an editor, handled in turn by
            ' the following steps: save "b", close the copy and confirm, then save "c".
            w.Click(w.Main.mnuView,
                    [On](Of frmView)(Sub(d)
                                         d.mnuEdit.PerformClick()
                                         seen.Add(d.lblRecNum.Text & d.txb1.Text)
                                         d.mnuDataCopy.PerformClick()
                                         seen.Add(d.lblRecNum.Text & d.tbxPNDBID.Text)
                                         d.mnuAddNew.PerformClick()
                                         seen.Add(d.lblRecNum.Text & d.txb1.Text)
                                         d.mnuClose.PerformClick()
                                     End Sub),
                    Editor(Sub(d) d.tbxTitle1.Text = "b"),
                    [On](Of frmEdit)(Sub(d) d.mnuClose.PerformClick()), Answer(DialogResult.Yes),
                    Editor(Sub(d) d.tbxTitle1.Text = "c"))
            ' After the edit, the viewer shows position (1/1), the date, a blank line and the
            ' title; the copy shows as (New) with the next ID, 2.
            Assert.Equal({"(1/1)2000/1/1" & vbCrLf & vbCrLf & "b", "(New)2"}, seen.Take(2).ToArray())
            ' The new record begins with a date stamped at creation, which is why only its form is
            ' matched.
            Assert.Matches("^\(New\)\d{4}/.*\r\n\r\nc$", seen(2))
            Assert.Equal({"b", "b", "c"}, w.Db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().OrderBy(Function(r) r.PNDBID).Select(Function(r) r.Title1).ToArray())
            ' Although it copies a record dated 2000, record 2 gets a fresh DateTime1 because of
            ' 作成時.
            Assert.InRange(Record(w, 2).DateTime1, start, Now)
            Assert.Equal({1, 2, 3}, w.Listed())
        End Using
    End Sub

    <Fact>
    Public Sub EditMenusActOnTheFocusedTextBoxOnly()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "a")
            w.Start()
            Dim seen As New List(Of String)
            ' Runs the same check on any form, with menus given as select-all, copy, cut and
            ' paste. A paste with the clipboard empty does nothing; select-all selects タグ; cut
            ' empties the box and puts タグ on the clipboard; two pastes give タグタグ; copy is then
            ' tried with focus on a control that is not a text box.
            Dim work As Action(Of Form, TextBox, Control, MenuItem(), Func(Of String)) =
                Sub(f, box, other, menus, peek)
                    ' The form is activated first so that Focus lands on its box.
                    f.Activate()
                    box.Focus()
                    ' The clipboard is emptied so that the first paste has nothing to insert.
                    Clipboard.Clear()
                    menus(3).PerformClick()
                    box.Text = "タグ"
                    menus(0).PerformClick()
                    seen.Add(box.SelectedText)
                    menus(2).PerformClick()
                    seen.Add(box.Text & "|" & CStr(Clipboard.GetDataObject().GetData(DataFormats.UnicodeText)))
                    menus(3).PerformClick()
                    menus(3).PerformClick()
                    seen.Add(box.Text)
                    other.Focus()
                    menus(1).PerformClick()
                End Sub
            w.Click(w.Main.mnuEdit,
                    Editor(Sub(d) work(d, d.tbxTitle2, d.btnTag, {d.mnuSelectAll, d.mnuCopy, d.mnuCut, d.mnuPaste}, Nothing)),
                    Answer())
            w.Click(w.Main.mnuTotal,
                    [On](Of frmTotal)(Sub(d)
                                          work(d, d.txbKugiriBefor, d.cmbKoumoku, {d.mnuSelectAll, d.mnuCopy, d.mnuCut, d.mnuPaste}, Nothing)
                                          d.mnuClose.PerformClick()
                                      End Sub),
                    Answer())
            ' The same three results are expected from both the editor and the totals form.
            Assert.Equal({"タグ", "|タグ", "タグタグ", "タグ", "|タグ", "タグタグ"}, seen.ToArray())
            Assert.Equal({"この項目では複写できません。"}, Said.ToArray())
            ' The editor's box content after the pastes is what gets saved as Title2.
            Assert.Equal("タグタグ", Record(w, 1).Title2)
        End Using
    End Sub

    <Fact>
    Public Sub PasteWithNothingOnTheClipboardDoesNothing()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "a")
            w.Start()
            ' The clipboard is emptied once; each paste below must raise nothing and leave the
            ' forms as they were.
            Clipboard.Clear()
            w.Click(w.Main.mnuTagMaster,
                    [On](Of frmTagGrid)(Sub(d)
                                           d.mnuAddNew.PerformClick()
                                           d.mnuClose.PerformClick()
                                       End Sub),
                    [On](Of frmTagEdit)(Sub(d)
                                           d.mnuPaste.PerformClick()
                                           d.mnuClose.PerformClick()
                                       End Sub),
                    Answer(DialogResult.Yes))
            w.Click(w.Main.mnuSearch, [On](Of frmSearch)(Sub(d)
                                                             d.mnuPaste.PerformClick()
                                                             d.mnuClose.PerformClick()
                                                         End Sub))
            w.Click(w.Main.mnuPermutation, [On](Of frmPermutation)(Sub(d)
                                                                       d.mnuPaste.PerformClick()
                                                                       d.mnuClose.PerformClick()
                                                                   End Sub))
            w.Click(w.Main.mnuOption, [On](Of frmOption)(Sub(d)
                                                             d.mnuPaste.PerformClick()
                                                             d.mnuClose.PerformClick()
                                                         End Sub),
                    Answer(DialogResult.Yes))
            ' The only message expected is the closing prompt, confirming that none of the pastes
            ' raised a message of its own.
            Assert.Equal({"変更した内容は保存されませんが、この画面を閉じてもよろしいですか？"}, Said.ToArray())
        End Using
    End Sub

End Class
