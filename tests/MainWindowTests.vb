Imports foodweb_intraguild

Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowOpensOnBlankWhiteWeb()
        ' A new project shows a 1234 by 775 bitmap that is white at its centre, under a title with
        ' no file name.
        NewProject()
        Dim web As frmWeb = Program.Web
        Dim bmp As Bitmap = CType(web.pic_1.Image, Bitmap)
        Assert.Equal(New Size(1234, 775), bmp.Size)
        Assert.Equal(Color.White.ToArgb, bmp.GetPixel(600, 400).ToArgb)
        Assert.Equal("food web", web.Text)
    End Sub

End Class
