''' <summary>
''' Checks how Form1 picks its tile size and its border, driving buttons, trackbars and fields
''' directly on a form shown by the TestForm helpers. The assertions read the size label, the
''' selected tile, the saved style and the source location label. Each test disposes its form in
''' Finally, and the tests run one at a time, since ShowForm changes the current directory.
''' </summary>
Public Class TileTests

    <Fact>
    Public Sub SizeButtonsAndTrackbarsPickPowerOfTwoTilesThatFitTheImage()
        Dim form = ShowForm()
        Try
            Dim file As String = Path.Combine(NewFolder(), "small.png")
            SourceBitmap(200, 150, 100).Save(file, Imaging.ImageFormat.Png)
            ' A 200 x 150 source is too small for a 256 tile, so the larger button has a case to
            ' refuse.
            form.SourceImage_Open(file)

            form.btn_TextureSize128x128.PerformClick()
            Assert.Equal("128 x 128", form.lbl_TextureSize.Text)
            Assert.Equal(New Size(128, 128), form.Texture_Selected.Size)
            ' 256 does not fit a 200 x 150 image and is refused.
            form.btn_TextureSize256x256.PerformClick()
            Assert.Equal(128, form.Selection_Size)
            Assert.Equal("128 x 128", form.lbl_TextureSize.Text)
            ' The trackbars stay locked together: 2 ticks is 2 ^ (2 + 2) = 16.
            form.trk_TextureSizeWide.Value = 2
            Assert.Equal("16 x 16", form.lbl_TextureSize.Text)
            ' Both asserted positions fit the pattern Maximum - k giving 2 ^ (k + 3), so Maximum -
            ' 1 matches 16.
            Assert.Equal(form.trk_TextureSizeHigh.Maximum - 1, form.trk_TextureSizeHigh.Value)
            Assert.Equal(New Size(16, 16), form.Save_Style1.Size)

            ' Unlocked, the trackbars pick a 32 wide by 128 high tile.
            form.Selection_XYlocked = False
            form.trk_TextureSizeWide.Value = 3
            form.trk_TextureSizeHigh.Value = form.trk_TextureSizeHigh.Maximum - 4
            Assert.Equal("32 x 128", form.lbl_TextureSize.Text)
            Assert.Equal(New Size(32, 128), form.Texture_Selected.Size)
            ' The tile pixel at (0, 120) equals the source pixel at (0, 120), so the selection
            ' starts at the source origin.
            Assert.Equal(Pixel(0, 120, 100), CType(form.Texture_Selected, Bitmap).GetPixel(0, 120))
            ' Block down reaches the last row (150 - 128 - 1), then wraps to the top of the next column.
            form.btn_AdjustSelectionBD.PerformClick()
            Assert.Equal("X: 0    Y: 21", form.lbl_SourceLocation.Text)
            form.btn_AdjustSelectionBD.PerformClick()
            ' The next column starts one tile width (32) to the right.
            Assert.Equal("X: 32    Y: 0", form.lbl_SourceLocation.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TileBorderFramesTheStyleAndNoneRemovesIt()
        Dim form = ShowFormWithSource()
        Try
            form.btn_BorderTile.PerformClick()
            Assert.Equal("Tile Border", form.lbl_BorderType.Text)
            Dim framed As Bitmap = form.Save_Style1
            ' Columns 0 and 63 are the outer edges of the 64-wide style tile. The interior pixel
            ' below stays as in the source.
            Assert.Equal(Color.Black.ToArgb(), framed.GetPixel(0, 20).ToArgb())
            Assert.Equal(Color.Black.ToArgb(), framed.GetPixel(63, 20).ToArgb())
            Assert.Equal(Pixel(20, 20, 100), framed.GetPixel(20, 20))

            form.btn_BorderNone.PerformClick()
            Assert.Equal(Pixel(0, 20, 100), CType(form.Save_Style1, Bitmap).GetPixel(0, 20))
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
