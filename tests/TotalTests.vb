''' <summary>機能 > 集計 over the listed records, from the main window.</summary>
Public Class TotalTests

    ''' <summary>Opens 集計, totals a field by each method in turn and gives the results.</summary>
    Friend Shared Function Total(ByVal w As MainWindow, ByVal field As String, ByVal methods() As String, _
                                 Optional ByVal line As Integer = 0, Optional ByVal before As String = "", _
                                 Optional ByVal after As String = "") As List(Of String)
        ' Field, line and delimiters are set once, then each method is run in turn inside the same
        ' open dialog.
        Dim results As New List(Of String)
        w.Click(w.Main.mnuTotal, [On](Of frmTotal)(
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
        Return results
    End Function

    <Fact>
    Public Sub CountSumAverageMaximumMinimum()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "10")
            w.Db.AddRecord(2, "-20")
            w.Db.AddRecord(3, "abc")
            w.Db.AddRecord(4, "40")
            w.Start()
            ' 個数 counts all four records, while the others use only the numbers: the sum is 10 -
            ' 20 + 40 = 30, the average is 30 / 3 = 10, the maximum is 40 and the minimum is -20.
            Assert.Equal({"4", "30", "10", "40", "-20"}, Total(w, "文字1", {"個数", "合計", "平均", "最大", "最小"}).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OneLineBetweenDelimitersOverTheListedRecords()
        Using w As New MainWindow()
            w.Db.AddTag("10000000", 10, "仕事")
            w.Db.AddRecord(1, "", "品名" & vbCrLf & "価格:120円", "10000000/")
            w.Db.AddRecord(2, "", "品名" & vbCrLf & "価格:80円" & vbCrLf & "価格:1000円", "10000000/")
            w.Db.AddRecord(3, "", "品名" & vbCrLf & "価格:5円")
            w.Db.AddRecord(4, "", "価格:7円", "10000000/")
            w.Start()
            w.Main.cbxTagSelect.SelectedValue = "10000000"
            Assert.Equal({"200", "2"}, Total(w, "メモ", {"合計", "個数"}, 2, ":", "円").ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AverageOfNothingSaysSo()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "abc")
            w.Start()
            ' Only text is present, so there is nothing to average, and the result box shows a
            ' message instead of a number.
            Assert.Equal({"個数が0です"}, Total(w, "文字1", {"平均"}).ToArray())
        End Using
    End Sub

End Class
