Imports System.Drawing.Imaging
Imports myPNDBwm.myPNDBDataSetTableAdapters

''' <summary>The record editor, opened as the main list opens it for 追加 and 修正.</summary>
Public Class EditTests

    ''' <summary>
    ''' Opens the editor on id (-60001 for a new record), fills it with body, saves, and closes it
    ''' if it is still open. Returns the ID it reports saving, or Nothing when it reports no save.
    ''' </summary>
    Private Shared Function Edit(ByVal id As Integer, ByVal body As Action(Of frmEdit), ByVal ParamArray after() As Action(Of Form)) As String
        myPubPNDBEdit = False
        Dim f As New frmEdit()
        f.mySetPosition(id)
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmEdit)(Sub(d)
                                      body(d)
                                      d.mnuSave.PerformClick()
                                      If d.Visible Then d.mnuClose.PerformClick()
                                  End Sub))
        steps.AddRange(after)
        Run(Sub() f.ShowDialog(), steps.ToArray())
        Assert.Equal(f.myEditChange, myPubPNDBEdit)
        Dim saved As String = If(f.myEditChange, f.tbxPNDBID.Text, Nothing)
        f.MyPNDBDataSet.tblPNDB.Clear()
        f.MyPNDBDataSet.tblTag.Clear()
        f.MyPNDBDataSet.tblOption.Clear()
        f.Dispose()
        Return saved
    End Function

    Private Shared Sub SetOptions(ByVal change As Action(Of myPNDBDataSet.tblOptionRow))
        Dim adapter As New tblOptionTableAdapter()
        adapter.Connection.ConnectionString = myConStr
        Dim table = adapter.GetData()
        change(table.FindByOptionID(1))
        adapter.Update(table)
    End Sub

    Private Shared Function Record(ByVal db As DataFile, ByVal id As Integer) As myPNDBDataSet.tblPNDBRow
        Return db.Records().Cast(Of myPNDBDataSet.tblPNDBRow)().Single(Function(r) r.PNDBID = id)
    End Function

    <Fact>
    Public Sub NewRecordIsSavedWithTheNextId()
        Using db As New DataFile()
            db.AddRecord(5, "既存")
            db.AddTag("10000000", 10, "仕事")
            Dim png As String = IO.Path.Combine(db.Folder, "pic.png")
            Using bmp As New Bitmap(30, 20)
                bmp.Save(png, ImageFormat.Png)
            End Using

            Dim listed As String() = Nothing
            Dim id = Edit(-60001, Sub(d)
                                      d.tbxDateTime1.Text = "2024/1/2 3:04:05"
                                      d.btnCal2.PerformClick()
                                      d.tbxTitle1.Text = "題"
                                      d.tbxTitle8.Text = "八"
                                      d.tbxNote1.Text = "メモ" & vbCrLf & "二行"
                                      d.btnTag.PerformClick()
                                      d.btnPicture.PerformClick()
                                  End Sub,
                          [On](Of frmCal)(Sub(c)
                                              c.MonthCalendar1.SetDate(#3/4/2024#)
                                              c.btnOK.PerformClick()
                                          End Sub),
                          [On](Of frmList)(Sub(l)
                                               listed = l.ListBox1.Items.Cast(Of String)().ToArray()
                                               l.ListBox1.SelectedIndex = 0
                                               l.btnNyuuryoku.PerformClick()
                                           End Sub),
                          ChooseFile(png, 2))

            Assert.Equal("6", id)
            Assert.Equal({"仕事"}, listed)
            Dim row = Record(db, 6)
            Assert.Equal(#1/2/2024 3:04:05 AM#, row.DateTime1)
            Assert.Equal(#3/4/2024#, row.DateTime2)
            Assert.True(row.IsDateTime3Null)
            Assert.Equal({"題", "八", "メモ" & vbCrLf & "二行", "10000000/"}, {row.Title1, row.Title8, row.Note1, row.Tag1})
            Using m As New IO.MemoryStream(row.Picture1), img As New Bitmap(m)
                Assert.Equal(New Size(30, 20), img.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EditIsSavedAndItsUpdateDateMoves()
        Using db As New DataFile()
            SetOptions(Sub(o) o.DateTime1Auto = "更新時")
            db.AddRecord(3, "古い", "メモ", "", #1/1/2000#)
            Dim start As Date = Now.AddSeconds(-1)
            Dim shown As String = Nothing
            Assert.Equal("3", Edit(3, Sub(d)
                                          shown = d.tbxTitle1.Text
                                          d.tbxTitle1.Text = "新しい"
                                      End Sub))
            Dim row = Record(db, 3)
            Assert.Equal("古い", shown)
            Assert.Equal({"新しい", "メモ"}, {row.Title1, row.Note1})
            Assert.InRange(row.DateTime1, start, Now)
        End Using
    End Sub

    <Fact>
    Public Sub BadDateIsRefused()
        Using db As New DataFile()
            Assert.Null(Edit(-60001, Sub(d)
                                         d.tbxTitle1.Text = "題"
                                         d.tbxDateTime2.Text = "あした"
                                     End Sub, Answer(), Answer(DialogResult.Yes)))
            Assert.Equal("日時2には日付を入力してください。", Said(0))
            Assert.Equal("変更した内容は保存されませんが、この画面を閉じてもよろしいですか？", Said(1))
            Assert.Equal(0, db.Records().Count)
        End Using
    End Sub

    <Fact>
    Public Sub NewRecordStartsWithTemplateAndCreationDates()
        Using db As New DataFile()
            SetOptions(Sub(o)
                           o.Template1 = "雛形"
                           o.DateTime3Auto = "作成時"
                       End Sub)
            Dim start As Date = Now.AddSeconds(-1)
            Assert.Equal("1", Edit(-60001, Sub(d)
                                           End Sub))
            Dim row = Record(db, 1)
            Assert.Equal("雛形", row.Note1)
            Assert.True(row.IsDateTime1Null)
            Assert.InRange(row.DateTime3, start, Now)
        End Using
    End Sub

    <Fact>
    Public Sub TagIsToggledOnAndOff()
        Using db As New DataFile()
            db.AddTag("10000000", 10, "仕事")
            db.AddTag("10000001", 20, "趣味")
            db.AddRecord(1, "題", tag1:="10000000/")
            Dim pick = Function(index As Integer) [On](Of frmList)(Sub(l)
                                                                      l.ListBox1.SelectedIndex = index
                                                                      l.btnNyuuryoku.PerformClick()
                                                                  End Sub)
            Dim shown As New List(Of String)
            Edit(1, Sub(d)
                        shown.Add(d.tbxTag.Text)
                        d.btnTag.PerformClick()
                        shown.Add(d.tbxTag.Text)
                        d.btnTag.PerformClick()
                        shown.Add(d.tbxTag.Text)
                    End Sub, pick(1), pick(0))
            Assert.Equal({"仕事", "仕事/趣味", "趣味"}, shown.ToArray())
            Assert.Equal("10000001/", Record(db, 1).Tag1)
        End Using
    End Sub

End Class
