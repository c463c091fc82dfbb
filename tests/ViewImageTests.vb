Imports System.Drawing.Imaging

''' <summary>The picture viewer, opened as the record viewer opens it.</summary>
Public Class ViewImageTests

    <Fact>
    Public Sub PictureIsShownZoomedAndSaved()
        Using db As New DataFile()
            Dim ds As New myPNDBDataSet()
            Dim row = db.AddRecord(1, "写真")
            Using bmp As New Bitmap(40, 20), ms As New IO.MemoryStream()
                bmp.Save(ms, ImageFormat.Png)
                ds.tblPNDB.ImportRow(row)
                ds.tblPNDB(0).Picture1 = ms.ToArray()
            End Using
            db.Save(ds)

            Dim saved As String = IO.Path.Combine(db.Folder, "out.png")
            Dim sizes As New List(Of Size)
            Dim f As New frmViewImage()
            f.mySetPosition(1)
            Run(Sub() f.ShowDialog(),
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
            f.Dispose()

            Assert.Equal({New Size(40, 20), New Size(44, 22), New Size(36, 18), New Size(40, 20)}, sizes.ToArray())
            Using img As Image = Image.FromFile(saved)
                Assert.Equal(ImageFormat.Png, img.RawFormat)
                Assert.Equal(New Size(40, 20), img.Size)
            End Using
        End Using
    End Sub

End Class
