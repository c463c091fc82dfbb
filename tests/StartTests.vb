Imports System.Text

''' <summary>Start, exit and the data files, from the main window.</summary>
Public Class StartTests

    ''' <summary>
    ''' With SortKey1Name 文字1 and SortKey1 降順, the texts b, c, a are listed as c, b, a, which is IDs
    ''' 2, 1, 3. With Title2Witdh set to 0, the grid is expected to carry only the ID, 日時1 and 文字1
    ''' columns.
    ''' </summary>
    <Fact>
    Public Sub StartReopensTheLastFileSortedWithTheOptionColumnsAndFont()
        Using w As New MainWindow()
            ' The options are stored before Start, so Start reads them when it reopens the file.
            w.Db.SetOptions(Sub(o)
                                o.SortKey1Name = "文字1"
                                o.SortKey1 = "降順"
                                o.FontSize1 = 12
                                o.Title2Witdh = 0
                            End Sub)
            w.Db.AddRecord(1, "b")
            w.Db.AddRecord(2, "c")
            w.Db.AddRecord(3, "a")
            w.Start()
            Assert.Equal({2, 1, 3}, w.Listed())
            ' The label shows the file name without folder or .sdf extension, as "new.sdf" also
            ' shows as "new" further down.
            Assert.Equal("data", w.Main.lblFileName.Text)
            Assert.Equal({"ID", "日時1", "文字1"}, w.Main.TblPNDBDataGrid.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Select(Function(c) c.HeaderText).ToArray())
            Assert.Equal(12.0F, w.Main.TblPNDBDataGrid.Font.Size)
            ' mnuAddNew being enabled stands for a file being connected; it is asserted disabled
            ' whenever opening fails.
            Assert.True(w.Main.mnuAddNew.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpenOptionOneAsksForTheFileFirst()
        ' With openOption 1, Start must show a file dialog before it loads anything. Run fails if
        ' the ChooseFile step is never used, so this test also proves the dialog opened.
        Using w As New MainWindow(openOption:=1)
            w.Db.AddRecord(1, "a")
            w.Start(ChooseFile(w.Db.Path, 2))
            Assert.Equal({1}, w.Listed())
            Assert.True(w.Main.mnuAddNew.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MissingFileIsReported()
        Using w As New MainWindow(dataFile:="/nonexistent/data.sdf")
            ' Start meets one message box here, and Answer records its text in Said.
            w.Start(Answer())
            Assert.Equal({"前回使用したファイルが見つかりません。"}, Said.ToArray())
            Assert.False(w.Main.mnuAddNew.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ExitWritesTheSettingsFile()
        Using w As New MainWindow()
            w.Start()
            ' The font list is changed after Start and then expected in the written file, so exit
            ' writes the current value rather than one read at startup.
            myPubFontList = "Tahoma" & vbTab
            w.Click(w.Main.mnuClose)
            Dim ini As String() = IO.File.ReadAllLines(MainWindow.Ini, Encoding.GetEncoding("Shift-JIS"))
            ' ReadAllLines yields the final empty element only when a blank line follows SipAuto.
            Assert.Equal({"ConnectionString|Data Source ='" & w.Db.Path & "';", "DataFileName|data", "OpenOption|0", "RegiKey|", _
                          "FontList|Tahoma" & vbTab, "SipAuto|No", ""}, ini)
        End Using
    End Sub

    <Fact>
    Public Sub NewFileCopiesTheTemplateAndOpensIt()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "a")
            w.Start()
            Dim made As String = IO.Path.Combine(w.Db.Folder, "new.sdf")
            ' Default filter index 1 is used for the save-type dialog of 新規.
            w.Click(w.Main.mnuFileNew, ChooseFile(made))
            Assert.True(IO.File.Exists(made))
            Assert.Equal("new", w.Main.lblFileName.Text)
            Assert.Empty(w.Listed())
            ' A new file starts with no records and with just the two built-in tags in the combo.
            Assert.Equal({"すべて", "未入力"}, w.Main.cbxTagSelect.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("TagName"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OpenFileLoadsADataFileAndRefusesAnyOther()
        Using w As New MainWindow()
            w.Start()
            ' The record is added before the copy, so other.sdf holds record 1.
            w.Db.AddRecord(1, "a")
            Dim other As String = IO.Path.Combine(w.Db.Folder, "other.sdf")
            IO.File.Copy(w.Db.Path, other)
            w.Click(w.Main.mnuFileOpen, ChooseFile(other, 2))
            Assert.Equal("other", w.Main.lblFileName.Text)
            Assert.Equal({1}, w.Listed())

            Dim text As String = IO.Path.Combine(w.Db.Folder, "memo.txt")
            IO.File.WriteAllText(text, "this is not a data file, only some text written by a test.")
            ' The refusal leaves no file connected, even though other.sdf was open before.
            w.Click(w.Main.mnuFileOpen, ChooseFile(text, 2), Answer())
            Assert.Equal({"このファイルは、myPNDBのデータファイルではありません。"}, Said.ToArray())
            Assert.Equal("未接続", w.Main.lblFileName.Text)
            Assert.False(w.Main.mnuAddNew.Enabled)
            w.Click(w.Main.mnuClose)
            ' The settings keep the last file that opened successfully, not the refused text file.
            Assert.Contains("ConnectionString|Data Source ='" & other & "';", IO.File.ReadAllLines(MainWindow.Ini, Encoding.GetEncoding("Shift-JIS")))
        End Using
    End Sub

    <Fact>
    Public Sub TheTemplateIsNeitherOverwrittenNorOpened()
        Using w As New MainWindow()
            w.Start()
            Dim template As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "myPNDB.sdf")
            Dim length As Long = New IO.FileInfo(template).Length
            ' Two message boxes follow the choice of the template as a new file; the refusal is
            ' the last of them.
            w.Click(w.Main.mnuFileNew, ChooseFile(template), Answer(DialogResult.Yes), Answer())
            Assert.Equal("このファイルは上書きできません。", Said.Last())
            w.Click(w.Main.mnuFileOpen, ChooseFile(template, 2), Answer())
            Assert.Equal({"このファイルは開けません。"}, Said.ToArray())
            ' An unchanged length shows that the template was not written over, and the label
            ' shows that data stayed open.
            Assert.Equal(length, New IO.FileInfo(template).Length)
            Assert.Equal("data", w.Main.lblFileName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptimiseCompactsTheFile()
        Using w As New MainWindow()
            ' One hundred rows of 4000 characters each make the file large enough that the space
            ' freed by compacting can be measured.
            For id As Integer = 1 To 100
                w.Db.AddRecord(id, "a", New String("x"c, 4000))
            Next
            Dim records As myPNDBDataSet.tblPNDBDataTable = w.Db.Records()
            For Each row As myPNDBDataSet.tblPNDBRow In records.Rows
                row.Delete()
            Next
            ' The rows are marked deleted and then saved, so before is measured on a file whose
            ' records are gone but whose size has not yet shrunk.
            Dim ds As New myPNDBDataSet()
            ds.Merge(records)
            w.Db.Save(ds)
            Dim before As Long = New IO.FileInfo(w.Db.Path).Length
            w.Start()
            w.Click(w.Main.mnuCompact, Answer(DialogResult.Yes))
            Assert.Equal({"データベースの最適化を実行しますか？"}, Said.ToArray())
            ' Compacting must at least halve the file; for example, a 1 MB file must end below 0.5
            ' MB.
            Assert.True(New IO.FileInfo(w.Db.Path).Length < before / 2)
        End Using
    End Sub

    <Fact>
    Public Sub TagComboFiltersTheListAndTheLabelReappliesIt()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddTag("10000001", 20, "趣味")
            ' Tag1 holds tag IDs, each followed by a slash. Record 2 has both tags and record 3
            ' has none.
            w.Db.AddRecord(1, "a", tag1:="10000000/")
            w.Db.AddRecord(2, "b", tag1:="10000001/10000000/")
            w.Db.AddRecord(3, "c")
            w.Start()
            w.Main.cbxTagSelect.SelectedValue = "10000001"
            Assert.Equal({2}, w.Listed())
            Assert.Equal("｢タグ｣に｢趣味｣が登録されている", myPubFilterHistory)
            ' 00000002 (未入力) matches only the record with an empty Tag1, and 00000001 (すべて)
            ' matches every record.
            w.Main.cbxTagSelect.SelectedValue = "00000002"
            Assert.Equal({3}, w.Listed())
            w.Main.cbxTagSelect.SelectedValue = "00000001"
            Assert.Equal({1, 2, 3}, w.Listed())

            w.Main.cbxTagSelect.SelectedValue = "10000000"
            ' The filter is cleared and the label is set to 抽出中 to look like some other filter;
            ' clicking the label must put the tag filter back and reset the label to タグ.
            w.Main.TblPNDBBindingSource.Filter = ""
            w.Main.lblBunrui.Text = "抽出中"
            ClickOn(w.Main.lblBunrui)
            Assert.Equal({1, 2}, w.Listed())
            Assert.Equal("タグ", w.Main.lblBunrui.Text)
        End Using
    End Sub

End Class
