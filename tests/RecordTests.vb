''' <summary>Viewing and deleting records, from the main window.</summary>
Public Class RecordTests

    <Fact>
    Public Sub ViewShowsTheFieldsUnderTheirNamesAndItsPlace()
        Using w As New MainWindow()
            ' Record 1 has a date with no time, a two-line memo and an empty 文字2; record 2 only
            ' makes the count two.
            w.Db.AddRecord(1, "一", "メモの" & vbCrLf & "二行", dateTime1:=New Date(2024, 5, 6))
            w.Db.AddRecord(2, "二")
            w.Start()
            w.Choose(1)
            Dim labels As String = Nothing, values As String = Nothing, place As String = Nothing
            w.Click(w.Main.mnuView, [On](Of frmView)(Sub(d)
                                                         labels = d.txbLbl1.Text
                                                         values = d.txb1.Text
                                                         place = d.lblRecNum.Text
                                                         d.mnuClose.PerformClick()
                                                     End Sub))
            ' Labels get one line per value line, with a blank line between fields: the memo's two
            ' lines give メモ plus a trailing empty line, and 文字2, left empty, has no entry.
            Assert.Equal("日時1" & vbCrLf & vbCrLf & "文字1" & vbCrLf & vbCrLf & "メモ" & vbCrLf, labels)
            ' A date at midnight shows as 2024/5/6 with no time; compare 7:08 in the next test.
            Assert.Equal("2024/5/6" & vbCrLf & vbCrLf & "一" & vbCrLf & vbCrLf & "メモの" & vbCrLf & "二行", values)
            ' (1/2) is record 1's place among the two listed records.
            Assert.Equal("(1/2)", place)
        End Using
    End Sub

    <Fact>
    Public Sub ViewPutsTheDatesWhereTheOptionsSay()
        Using w As New MainWindow()
            w.Db.SetOptions(Sub(o)
                                ' 最後 moves the date field after the others, and Note1Name relabels
                                ' the memo as 備考.
                                o.DateTimeViewPosition = "最後"
                                o.Note1Name = "備考"
                            End Sub)
            w.Db.AddRecord(1, "一", "メモ", dateTime1:=#5/6/2024 7:08:09 AM#)
            w.Start()
            Dim labels As String = Nothing, values As String = Nothing
            w.Click(w.Main.mnuView, [On](Of frmView)(Sub(d)
                                                         labels = d.txbLbl1.Text
                                                         values = d.txb1.Text
                                                         d.mnuClose.PerformClick()
                                                     End Sub))
            Assert.Equal("文字1" & vbCrLf & vbCrLf & "備考" & vbCrLf & vbCrLf & "日時1", labels)
            ' The time 7:08:09 shows as 7:08, without seconds.
            Assert.Equal("一" & vbCrLf & vbCrLf & "メモ" & vbCrLf & vbCrLf & "2024/5/6 7:08", values)
        End Using
    End Sub

    <Fact>
    Public Sub ViewerMovesThroughTheList()
        Using w As New MainWindow()
            For id As Integer = 1 To 3
                w.Db.AddRecord(id, "r" & id)
            Next
            w.Start()
            w.Choose(2)
            Dim seen As New List(Of String)
            w.Click(w.Main.mnuView, [On](Of frmView)(Sub(d)
                                                         ' Starting from record 2, Next reaches 3, Next at
                                                         ' the end stays at 3, First goes to 1, Previous at
                                                         ' the start stays at 1, and Last goes to 3.
                                                         For Each item As MenuItem In {d.mnuNext, d.mnuNext, d.mnuFirst, d.mnuPrevious, d.mnuLast}
                                                             item.PerformClick()
                                                             seen.Add(d.lblRecNum.Text & d.txb1.Text)
                                                         Next
                                                         d.mnuClose.PerformClick()
                                                     End Sub))
            Assert.Equal({"(3/3)r3", "(3/3)r3", "(1/3)r1", "(1/3)r1", "(3/3)r3"}, seen.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ViewerDeletesSelectsAndCopies()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "残す")
            w.Db.AddRecord(2, "erase me")
            w.Start()
            w.Choose(2)
            Dim copied As String = Nothing
            ' Answer(Yes) confirms the delete; the plain Answer() takes one later message, the
            ' last one said, データがありません.
            w.Click(w.Main.mnuView, [On](Of frmView)(Sub(d)
                                                         d.mnuSelectAll.PerformClick()
                                                         d.mnuCopy.PerformClick()
                                                         ' The clipboard is read while the viewer is still
                                                         ' open, right after the copy.
                                                         copied = CStr(Clipboard.GetDataObject().GetData(DataFormats.Text))
                                                         d.mnuDel.PerformClick()
                                                         d.mnuEdit.PerformClick()
                                                         d.mnuImageView.PerformClick()
                                                         d.mnuClose.PerformClick()
                                                     End Sub), Answer(DialogResult.Yes), Answer())
            Assert.Equal("データがありません", Said.Last())
            ' Select all and copy take only record 2's value text, without its label.
            Assert.Equal("erase me", copied)
            Assert.Equal({1}, w.Listed())
            Assert.Equal(1, w.Db.Records().Count)
        End Using
    End Sub

    <Fact>
    Public Sub PictureIsShownZoomedAndSaved()
        Using w As New MainWindow()
            Dim ds As New myPNDBDataSet()
            ' A picture is stored by importing the row AddRecord returns into a fresh data set,
            ' setting Picture1 to the PNG bytes of a 40×20 bitmap, and saving the set back.
            ds.tblPNDB.ImportRow(w.Db.AddRecord(1, "写真"))
            Using bmp As New Bitmap(40, 20), ms As New IO.MemoryStream()
                bmp.Save(ms, Imaging.ImageFormat.Png)
                ds.tblPNDB(0).Picture1 = ms.ToArray()
            End Using
            w.Db.Save(ds)
            w.Start()
            Dim saved As String = IO.Path.Combine(w.Db.Folder, "out.png")
            Dim sizes As New List(Of Size)
            ' The viewer opens the image window and closes; the image window's export then meets
            ' the save dialog handled by ChooseFile.
            w.Click(w.Main.mnuView,
                    [On](Of frmView)(Sub(d)
                                         d.mnuImageView.PerformClick()
                                         d.mnuClose.PerformClick()
                                     End Sub),
                    [On](Of frmViewImage)(Sub(d)
                                              sizes.Add(d.pcbImage.Size)
                                              d.mnuZoomIn.PerformClick()
                                              sizes.Add(d.pcbImage.Size)
                                              d.mnuZoomOut.PerformClick()
                                              d.mnuZoomOut.PerformClick()
                                              sizes.Add(d.pcbImage.Size)
                                              d.mnuZoomOff.PerformClick()
                                              sizes.Add(d.pcbImage.Size)
                                              d.mnuImageExport.PerformClick()
                                              d.mnuClose.PerformClick()
                                          End Sub),
                    ChooseFile(saved, 2))
            ' Zoom steps are 10% of the original size: 40×20 zoomed in is 44×22, two zoom-outs
            ' give 40×20 then 36×18, and zoom off restores 40×20.
            Assert.Equal({New Size(40, 20), New Size(44, 22), New Size(36, 18), New Size(40, 20)}, sizes.ToArray())
            Using img As Image = Image.FromFile(saved)
                Assert.Equal(Imaging.ImageFormat.Png, img.RawFormat)
                ' The exported file is a PNG at the stored size of 40×20.
                Assert.Equal(New Size(40, 20), img.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheChosenRecordAfterConfirmation()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "a")
            w.Db.AddRecord(2, "b")
            w.Start()
            w.Choose(2)
            ' Answering No leaves both records; Yes removes record 2 from the list and from the
            ' data file.
            w.Click(w.Main.mnuDel, Answer(DialogResult.No))
            Assert.Equal({1, 2}, w.Listed())
            w.Click(w.Main.mnuDel, Answer(DialogResult.Yes))
            Assert.Equal({1}, w.Listed())
            Assert.Equal(1, w.Db.Records().Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAllRemovesTheListedRecords()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddRecord(1, "a", tag1:="10000000/")
            w.Db.AddRecord(2, "b")
            w.Db.AddRecord(3, "c", tag1:="10000000/")
            w.Start()
            ' Selecting the tag leaves only records 1 and 3 listed.
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            w.Click(w.Main.mnuDelAll, Answer(DialogResult.Yes))
            Assert.Empty(w.Listed())
            ' Delete all removes only the listed records, so untagged record 2 stays in the file
            ' while the filtered list is empty.
            Assert.Equal({2}, w.Db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().Select(Function(r) r.PNDBID).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyListHasNothingToActOn()
        Using w As New MainWindow()
            w.Start()
            For Each item As MenuItem In {w.Main.mnuView, w.Main.mnuEdit, w.Main.mnuDel, w.Main.mnuDelAll, w.Main.mnuPermutation, w.Main.mnuTotal}
                w.Click(item, Answer())
                ' Expecting one message per command holds only if Said covers just the latest
                ' Click.
                Assert.Equal(1, Said.Count)
                Assert.EndsWith("データがありません。", Said(0))
            Next
        End Using
    End Sub

End Class
