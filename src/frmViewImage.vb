' Shows one record's stored picture and lets the user zoom it and save it to a file. The caller
' must call mySetPosition before the form loads, because Load reads only the first row that call
' filled, using the shared connection string myConStr. Load decodes the picture bytes, records the
' original size in myImageW and myImageH, and sizes the picture box to match. The zoom handlers
' stretch the box, and zoom-off restores that recorded size.
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class frmViewImage
    ''' <summary>
    ''' Original pixel size of the decoded picture, set only when decoding succeeds. Zoom-off
    ''' restores the box to these values.
    ''' </summary>
    Dim myImageH As Integer
    Dim myImageW As Integer

    '呼び出し元でレコード設定
    Public Sub mySetPosition(ByVal mySetPNDBID As Integer)
        TblPNDBTableAdapter.Connection.ConnectionString = myConStr
        TblPNDBTableAdapter.FillByID(MyPNDBDataSet.tblPNDB, mySetPNDBID)
    End Sub

    Private Sub frmViewImage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Panel1 is sized to the client area first, so it is sized even when one of the early
        ' exits below leaves the form without a picture.
        myScreenChange()

        '画像表示
        Dim curPNDBwm As myPNDBDataSet.tblPNDBRow
        If MyPNDBDataSet.tblPNDB.Rows.Count = 0 Then
            Exit Sub
        End If
        curPNDBwm = MyPNDBDataSet.tblPNDB(0)
        If curPNDBwm Is Nothing Then
            Exit Sub
        End If
        ' A null picture disables export and zoom. An empty table exits earlier and leaves those
        ' menus enabled.
        If curPNDBwm.IsPicture1Null Then
            mnuImageExport.Enabled = False
            mnuZoom.Enabled = False
            Exit Sub
        End If
        Try
            Dim bmp As Bitmap

            Using m As New IO.MemoryStream(curPNDBwm.Picture1)

                bmp = New Bitmap(m)
                myImageW = bmp.Width
                myImageH = bmp.Height
                pcbImage.Width = myImageW
                pcbImage.Height = myImageH
                ' The box gets a copy, so it no longer depends on the memory stream, which closes
                ' when Using ends.
                pcbImage.Image = New Bitmap(bmp)
                m.Close()
            End Using
            bmp.Dispose()

        Catch ex As Exception
            MessageBox.Show("画像を表示できません。" & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub myScreenChange()
        Panel1.Width = Me.ClientSize.Width
        Panel1.Height = Me.ClientSize.Height
    End Sub


    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub mnuImageExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImageExport.Click
        If IsNothing(pcbImage.Image) Then
            MessageBox.Show("画像がありません。")
            Exit Sub
        End If

        Dim sfd As New SaveFileDialog()

        '[ファイルの種類]に表示されるオプションを指定する
        'たとえば、「すべてのファイル(*.*)|*.*|JPEG(*.jpg)|*.jpg」というふうに指定する
        sfd.Filter = "JPG|*.jpg|PNG|*.png|BMP|*.bmp"

        If sfd.ShowDialog() = DialogResult.OK Then

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            '画像処理

            Dim Frmt As System.Drawing.Imaging.ImageFormat

            ' FilterIndex counts from 1 in the order of the Filter entries, so picking PNG gives
            ' 2. The format follows the chosen filter, not the extension typed in the file name.
            Select Case sfd.FilterIndex

                Case 1
                    Frmt = ImageFormat.Jpeg

                Case 2
                    Frmt = ImageFormat.Png

                Case 3
                    Frmt = ImageFormat.Bmp

                Case Else
                    Frmt = ImageFormat.Jpeg

            End Select

            'ファイルに保存する
            Try
                pcbImage.Image.Save(sfd.FileName, Frmt)
            Catch ex As Exception
                MessageBox.Show("保存できませんでした。")
            End Try

            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If

        sfd.Dispose()
    End Sub

    Private Sub mnuZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZoomIn.Click
        pcbImage.SizeMode = PictureBoxSizeMode.StretchImage
        ' Each click scales the current size and CInt rounds it. Zoom in then zoom out is not an
        ' exact inverse: a width of 200 becomes 220, then 198.
        pcbImage.Size = New Size(CInt(pcbImage.Size.Width * 1.1), CInt(pcbImage.Size.Height * 1.1))
    End Sub

    Private Sub mnuZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZoomOut.Click
        pcbImage.SizeMode = PictureBoxSizeMode.StretchImage
        pcbImage.Size = New Size(CInt(pcbImage.Size.Width * 0.9), CInt(pcbImage.Size.Height * 0.9))
    End Sub

    Private Sub mnuZoomOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZoomOff.Click
        pcbImage.SizeMode = PictureBoxSizeMode.StretchImage
        pcbImage.Size = New Size(myImageW, myImageH)
    End Sub
End Class
