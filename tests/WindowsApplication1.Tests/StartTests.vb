''' <summary>
''' Checks what the form loads when it starts: a TaME image from the start folder when one exists,
''' otherwise a default image. In both cases the labels report the loaded image and a 64 x 64
''' texture is cut from it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartLoadsOneOfTheTaMEImagesFromTheStartFolder()
        Dim folder As String = NewFolder()
        Dim source As Bitmap = SourceBitmap(300, 200, 100)
        source.Save(Path.Combine(folder, "TaME.png"), Imaging.ImageFormat.Png)
        source.Save(Path.Combine(folder, "TaME.jpg"), Imaging.ImageFormat.Jpeg)
        ' The same picture is saved in three formats, so whichever file the form picks, the
        ' expected pixels still match.
        source.Save(Path.Combine(folder, "TaME.bmp"), Imaging.ImageFormat.Bmp)

        Dim form = ShowForm(folder)
        Try
            Assert.Equal("TaME - Texture and Material Extractor:  v3.10 Standard DEMO", form.Text)
            Assert.Contains(form.lbl_SourceFile.Text, {"TaME.png", "TaME.jpg", "TaME.bmp"})
            Assert.Equal("300  x 200", form.lbl_SourceSize.Text)
            Assert.Equal("X: 0    Y: 0", form.lbl_SourceLocation.Text)
            Dim texture As Bitmap = form.Texture_Selected
            Assert.Equal(New Size(64, 64), texture.Size)
            ' JPEG keeps the smooth gradient only approximately.
            Dim tolerance As Integer = If(form.lbl_SourceFile.Text = "TaME.jpg", 12, 0)
            ' The points cover the tile's corners and one interior pixel, showing the texture was
            ' cut at (0, 0) at full size.
            For Each p In {New Point(0, 0), New Point(63, 0), New Point(17, 42), New Point(63, 63)}
                Dim expected As Color = source.GetPixel(p.X, p.Y)
                Dim actual As Color = texture.GetPixel(p.X, p.Y)
                Assert.InRange(CInt(actual.R), expected.R - tolerance, expected.R + tolerance)
                Assert.InRange(CInt(actual.G), expected.G - tolerance, expected.G + tolerance)
                Assert.InRange(CInt(actual.B), expected.B - tolerance, expected.B + tolerance)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StartWithoutATaMEImageShowsTheDefaultImage()
        Dim form = ShowForm()
        Try
            Assert.Equal("Default Image Not Available", form.lbl_SourceFile.Text)
            Assert.Equal("480  x 360", form.lbl_SourceSize.Text)
            Assert.Equal(New Size(64, 64), form.Texture_Selected.Size)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
