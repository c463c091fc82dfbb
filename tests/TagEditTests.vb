''' <summary>The tag editor, opened as the tag master opens it.</summary>
Public Class TagEditTests

    Private Shared Function Edit(ByVal tagID As String, ByVal name As String, ByVal ParamArray after() As Action(Of Form)) As frmTagEdit
        Dim f As New frmTagEdit()
        f.myTagMasterEdit = False
        f.mySetPosition(tagID)
        Dim steps As New List(Of Action(Of Form))
        steps.Add([On](Of frmTagEdit)(Sub(d)
                                         d.tbxTagNameEdit.Text = name
                                         d.mnuSave.PerformClick()
                                         If d.Visible Then d.mnuClose.PerformClick()
                                     End Sub))
        steps.AddRange(after)
        Run(Sub() f.ShowDialog(), steps.ToArray())
        f.Dispose()
        Return f
    End Function

    <Fact>
    Public Sub NewTagsTakeTheNextIdAndSortNumber()
        Using db As New DataFile()
            Assert.True(Edit("00000000", "仕事").myTagMasterEdit)
            Edit("00000000", "趣味")
            Dim tags = db.Tags().Cast(Of myPNDBDataSet.tblTagRow)().ToList()
            Assert.Equal({"すべて", "未入力", "仕事", "趣味"}, tags.Select(Function(t) t.TagName).ToArray())
            Assert.Equal("10000000", tags(2).TagID)
            Assert.Equal(10, tags(2).TagSortKey)
            Assert.Equal("10000001", tags(3).TagID)
            Assert.Equal(20, tags(3).TagSortKey)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrUsedNameIsRefused()
        Using db As New DataFile()
            db.AddTag("10000000", 10, "仕事")
            Dim f = Edit("00000000", "", Answer(), Answer(DialogResult.Yes))
            Assert.Equal("タグ名を入力してください。", Said(0))
            Assert.False(f.myTagMasterEdit)
            Edit("00000000", "仕事", Answer(), Answer(DialogResult.Yes))
            Assert.Equal("同じタグ名が登録されているため保存できません。", Said(0))
            Assert.Equal(3, db.Tags().Count)
        End Using
    End Sub

    <Fact>
    Public Sub RenameIsSaved()
        Using db As New DataFile()
            db.AddTag("10000000", 10, "仕事")
            Edit("10000000", "仕事2")
            Assert.Equal("仕事2", db.Tags().Cast(Of myPNDBDataSet.tblTagRow)().Single(Function(t) t.TagID = "10000000").TagName)
        End Using
    End Sub

End Class
