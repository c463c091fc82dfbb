''' <summary>メニュー > オプション設定, from the main window.</summary>
Public Class OptionTests

    ''' <summary>
    ''' Lists the header texts of the grid's first table style in column order, so a check sees
    ''' which fields the list shows and under what names.
    ''' </summary>
    Private Shared Function Headers(ByVal w As MainWindow) As String()
        Return w.Main.TblPNDBDataGrid.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Select(Function(c) c.HeaderText).ToArray()
    End Function

    <Fact>
    Public Sub SavingRebuildsTheListAndShowsTheSharewareNotice()
        Using w As New MainWindow()
            w.Db.AddRecord(1, "b")
            w.Db.AddRecord(2, "c")
            w.Db.AddRecord(3, "a")
            w.Start()
            ' The dialog step walks tabs 0 to 5 in order and sets one thing on each before saving;
            ' the single Answer() is for the one message the save shows, the shareware notice
            ' checked below.
            w.Click(w.Main.mnuOption,
                    [On](Of frmOption)(Sub(d)
                                           d.TabControl1.SelectedIndex = 0
                                           d.DateTime1AutoComboBox.Text = "作成時"
                                           d.TabControl1.SelectedIndex = 1
                                           d.Title1NameTextBox.Text = "題名"
                                           ' Width 0 on 文字2 is why the headings checked below stop
                                           ' at 題名 with no 文字2 column.
                                           d.Title2WitdhNumericUpDown.Value = 0
                                           d.TabControl1.SelectedIndex = 2
                                           d.Note1NameTextBox.Text = "備考"
                                           d.Template1TextBox.Text = "初期"
                                           d.TabControl1.SelectedIndex = 3
                                           d.cbxSortKey1Name.Text = "文字1"
                                           d.cbxSortKey1.Text = "降順"
                                           d.TabControl1.SelectedIndex = 4
                                           d.FontSize1NumericUpDown.Value = 11
                                           d.TabControl1.SelectedIndex = 5
                                           ' Choosing rbtOpenSelect is checked below as
                                           ' myPubOpenOption 1, and cebShipAuto as myPubSipAuto
                                           ' True.
                                           d.rbtOpenSelect.Checked = True
                                           d.rbtOpenAuto.Checked = False
                                           d.cebShipAuto.Checked = True
                                           d.mnuSave.PerformClick()
                                       End Sub),
                    Answer())
            Assert.Equal({"このソフトはシェアウェアです。" & vbNewLine & "1ヵ月を超えて継続使用する場合は、送金してください。"}, Said.ToArray())
            Assert.Equal({"ID", "日時1", "題名"}, Headers(w))
            ' Sort key 文字1 descending orders b(1), c(2), a(3) as c, b, a, giving IDs 2, 1, 3.
            Assert.Equal({2, 1, 3}, w.Listed())
            Assert.Equal(11.0F, w.Main.TblPNDBDataGrid.Font.Size)
            Assert.Equal(1, CInt(myPubOpenOption))
            Assert.True(myPubSipAuto)
            ' MainWindow sets myPubRegiKey to Nothing and the ini's RegiKey line is empty, so
            ' after the save the check expects the empty string, not Nothing.
            Assert.Equal("", myPubRegiKey)
            ' Options reads the option row back from the data file, so these three values prove
            ' the save wrote them, not only that the window used them.
            Dim o As myPNDBDataSet.tblOptionRow = w.Db.Options()
            Assert.Equal({"作成時", "備考", "初期"}, {o.DateTime1Auto, o.Note1Name, o.Template1})
        End Using
    End Sub

    <Fact>
    Public Sub ReservedNamesAreRefusedAndLeavingAsksFirst()
        Using w As New MainWindow()
            w.Start()
            w.Click(w.Main.mnuOption,
                    [On](Of frmOption)(Sub(d)
                                           d.TabControl1.SelectedIndex = 1
                                           d.Title2NameTextBox.Text = "メモ"
                                           d.mnuSave.PerformClick()
                                           ' Saving is refused, so closing next finds unsaved
                                           ' changes and asks first; Answer() takes the refusal
                                           ' and Answer(Yes) the close question.
                                           d.mnuClose.PerformClick()
                                       End Sub),
                    Answer(), Answer(DialogResult.Yes))
            Assert.Equal({"項目名に｢タグ｣｢メモ｣は使用できません。", "変更した内容は保存されませんが、この画面を閉じてもよろしいですか？"}, Said.ToArray())
            ' The data file still holds the default name 文字2.
            Assert.Equal("文字2", w.Db.Options().Title2Name)
        End Using
    End Sub

    <Fact>
    Public Sub WidthsAreTakenFromTheListAndFontsListed()
        Using w As New MainWindow()
            w.Db.SetOptions(Sub(o) o.Title1Witdh = 0)
            w.Start()
            ' With 文字1 at width 0 the list shows ID, 日時1 and 文字2, so column 2 is 文字2, and its 123
            ' is the width btnTextWidth is expected to copy.
            w.Main.TblPNDBDataGrid.TableStyles(0).GridColumnStyles(2).Width = 123
            Dim widths As New List(Of Decimal)
            Dim fonts As New List(Of String)
            w.Click(w.Main.mnuOption,
                    [On](Of frmOption)(Sub(d)
                                           d.TabControl1.SelectedIndex = 1
                                           ' The 5 set here is overwritten: 文字1 has no list
                                           ' column, and the check below expects 0.
                                           d.Title1WitdhNumericUpDown.Value = 5
                                           d.btnTextWidth.PerformClick()
                                           d.TabControl1.SelectedIndex = 0
                                           d.btnDateWidth.PerformClick()
                                           widths.AddRange({d.DateTime1WitdhNumericUpDown.Value, d.Title1WitdhNumericUpDown.Value, d.Title2WitdhNumericUpDown.Value})
                                           d.TabControl1.SelectedIndex = 4
                                           d.cmbFontName1.Text = "IPAGothic"
                                           d.btnFontAdd.PerformClick()
                                           ' Adding the same name again shows the
                                           ' already-registered message checked last, and the list
                                           ' keeps a single IPAGothic.
                                           d.btnFontAdd.PerformClick()
                                           fonts.AddRange(d.cmbFontName1.Items.Cast(Of String)())
                                           fonts.Add(myPubFontList)
                                           ' Index 0 is Tahoma, so this delete drops Tahoma from
                                           ' the list and from myPubFontList.
                                           d.cmbFontName1.SelectedIndex = 0
                                           d.btnFontDel.PerformClick()
                                           fonts.Add(myPubFontList)
                                           ' Typed into the combo's own text box, as a user types, so no item is selected.
                                           CType(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d.cmbFontName1), TextBox).Text = "IPAGothic"
                                           ' Nothing is selected now, yet the typed name IPAGothic
                                           ' is removed, so the delete goes by the combo's text.
                                           d.btnFontDel.PerformClick()
                                           fonts.Add(myPubFontList)
                                           d.mnuClose.PerformClick()
                                       End Sub),
                    Answer(), Answer(DialogResult.Yes))
            ' The values are 70 for the date, 0 for the hidden 文字1, and 123 for 文字2, taken from
            ' the resized column.
            Assert.Equal({70D, 0D, 123D}, widths.ToArray())
            ' The expected values are the items after the adds, then myPubFontList after the add,
            ' after deleting Tahoma, and after deleting the typed name; each name in myPubFontList
            ' is followed by a tab.
            Assert.Equal({"Tahoma", "ＭＳ Ｐゴシック", "ＭＳ ゴシック", "IPAGothic", _
                          "Tahoma" & vbTab & "ＭＳ Ｐゴシック" & vbTab & "ＭＳ ゴシック" & vbTab & "IPAGothic" & vbTab, _
                          "ＭＳ Ｐゴシック" & vbTab & "ＭＳ ゴシック" & vbTab & "IPAGothic" & vbTab, _
                          "ＭＳ Ｐゴシック" & vbTab & "ＭＳ ゴシック" & vbTab}, fonts.ToArray())
            Assert.Equal("選択したフォント名は、すでに登録されています。", Said(0))
        End Using
    End Sub

End Class
