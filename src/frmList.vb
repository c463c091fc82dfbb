''' <summary>
''' Reads option row 1 from the tblOption table and uses its font name, size and style to set the
''' list box font, falling back to defaults when the name is empty or the size is zero. It then
''' sizes the form around the list box and the input button, places the close button under the input
''' button, and centres the form on the primary screen.
''' </summary>
Public Class frmList

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ScreenMaxX As Integer
        Dim ScreenMaxY As Integer
        Dim FontSiz As Integer
        Dim FontName As String
        Dim iPoint As Point
        Dim MyOptionRow As myPNDBDataSet.tblOptionRow

        ' The connection string has to be set before Fill, which opens this connection.
        TblOptionTableAdapter.Connection.ConnectionString = myConStr
        Me.TblOptionTableAdapter.Fill(Me.MyPNDBDataSet.tblOption)
        MyOptionRow = MyPNDBDataSet.tblOption.FindByOptionID(1)

        If MyOptionRow.FontName1 = "" Then
            FontName = "ＭＳ　Ｐゴシック"
        Else
            FontName = MyOptionRow.FontName1
        End If
        If MyOptionRow.FontSize1 = 0 Then
            FontSiz = 9
        Else
            FontSiz = MyOptionRow.FontSize1
        End If
        ' Any style value other than the two matched strings, including an empty one, gives a
        ' regular font.
        Select Case MyOptionRow.FontStile1
        Case "太字"
            ListBox1.Font = New Font(FontName, FontSiz, FontStyle.Bold)
        Case "斜体"
            ListBox1.Font = New Font(FontName, FontSiz, FontStyle.Italic)
        Case Else
            ListBox1.Font = New Font(FontName, FontSiz, FontStyle.Regular)
        End Select
        '         フォームのサイズを調整する
        Me.Width = ListBox1.Width + _
            btnNyuuryoku.Width + 15
        Me.Height = ListBox1.Height + 10
        iPoint.X = 5
        iPoint.Y = 5
        ListBox1.Location = iPoint
        ' The list box starts at X 5, so a 200-pixel list box puts both buttons at X 210, which
        ' leaves a 5-pixel gap.
        iPoint.X = ListBox1.Width + 10
        btnNyuuryoku.Location = iPoint
        iPoint.Y = btnNyuuryoku.Height + 10
        btnClose.Location = iPoint
        ScreenMaxY = Screen.PrimaryScreen.Bounds.Height
        ScreenMaxX = Screen.PrimaryScreen.Bounds.Width
        ' Dividing with / gives a Double that is rounded to even when it is stored back as an
        ' Integer, so a 1920-pixel screen and a 415-pixel form give 752.5, which becomes 752.
        iPoint.X = (ScreenMaxX - Me.Width) / 2
        iPoint.Y = (ScreenMaxY - Me.Height) / 2
        Me.Location = iPoint
    End Sub
End Class
