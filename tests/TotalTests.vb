''' <summary>Totals, opened as the main window opens it, with the list's filter in Tag.</summary>
Public Class TotalTests

    Friend Shared Function Total(ByVal where As String, ByVal field As String, ByVal methods() As String, _
                                 Optional ByVal line As Integer = 0, Optional ByVal before As String = "", _
                                 Optional ByVal after As String = "") As List(Of String)
        Dim results As New List(Of String)
        Dim f As New frmTotal()
        f.Tag = where
        Run(Sub() f.ShowDialog(), [On](Of frmTotal)(
            Sub(d)
                d.cmbKoumoku.Text = field
                d.nudGyousuu.Value = line
                d.txbKugiriBefor.Text = before
                d.txbKugiriAfter.Text = after
                For Each method As String In methods
                    d.cmbHouhou.Text = method
                    d.mnuTotal.PerformClick()
                    results.Add(d.txbKekka.Text)
                Next
                d.mnuClose.PerformClick()
            End Sub))
        f.Dispose()
        Return results
    End Function

    <Fact>
    Public Sub CountSumAverageMaximumMinimum()
        Using db As New DataFile()
            db.AddRecord(1, "10")
            db.AddRecord(2, "-20")
            db.AddRecord(3, "abc")
            db.AddRecord(4, "40")
            Assert.Equal({"4", "30", "10", "40", "-20"}, Total("", "文字1", {"個数", "合計", "平均", "最大", "最小"}).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OneLineBetweenDelimitersUnderTheListFilter()
        Using db As New DataFile()
            db.AddRecord(1, "", "品名" & vbCrLf & "価格:120円", "10000000/")
            db.AddRecord(2, "", "品名" & vbCrLf & "価格:80円" & vbCrLf & "価格:1000円", "10000000/")
            db.AddRecord(3, "", "品名" & vbCrLf & "価格:5円", "10000001/")
            db.AddRecord(4, "", "価格:7円", "10000000/")
            Assert.Equal({"200", "2"}, Total("Tag1 Like '%10000000%'", "メモ", {"合計", "個数"}, 2, ":", "円").ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AverageOfNothingSaysSo()
        Using db As New DataFile()
            db.AddRecord(1, "abc")
            Assert.Equal({"個数が0です"}, Total("", "文字1", {"平均"}).ToArray())
        End Using
    End Sub

End Class
