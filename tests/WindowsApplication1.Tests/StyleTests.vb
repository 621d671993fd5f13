''' <summary>
''' Checks the pattern styles the form builds from a 64 x 64 texture cut at (0, 0) of the source.
''' Repeated keeps the texture, Mirrored gives a 128 x 128 mirror plus three half-size rolls of it,
''' and each seamless mode gives a strip and its inverted strip. Styles a mode does not offer hold
''' the Style_NA placeholder. The tests also check which style clicks each mode accepts and how the
''' pattern view tiles the chosen style.
''' </summary>
Public Class StyleTests

    ' Sample places inside the 64 x 64 texture at (0, 0), edges included.
    Private ReadOnly Samples As Point() = {New Point(0, 0), New Point(63, 0), New Point(5, 17), New Point(40, 63)}

    ''' <summary>
    ''' Must give the same colours as the source the form is shown with, since texture pixels are
    ''' checked against it.
    ''' </summary>
    Private Shared Function Source(ByVal x As Integer, ByVal y As Integer) As Color
        Return Pixel(x, y, 100)
    End Function

    Private Shared Function At(ByVal image As Image, ByVal x As Integer, ByVal y As Integer) As Color
        Return CType(image, Bitmap).GetPixel(x, y)
    End Function

    ''' <summary>
    ''' Placeholders are recognised by size alone.
    ''' </summary>
    Private Shared Sub AssertNotAvailable(ByVal ParamArray styles As Image())
        Dim placeholder As Size = WindowsApplication1.My.Resources.Resources.Style_NA.Size
        For Each style In styles
            Assert.Equal(placeholder, style.Size)
        Next
    End Sub

    <Fact>
    Public Sub RepeatedKeepsTheTextureAsStyle1AndLeavesItUnchanged()
        Dim form = ShowFormWithSource()
        Try
            form.btn_PatternRepeated.PerformClick()
            Assert.Equal(New Size(64, 64), form.Save_Style1.Size)
            AssertNotAvailable(form.Save_Style2, form.Save_Style3, form.Save_Style4)
            For Each p In Samples
                Assert.Equal(Source(p.X, p.Y), At(form.Save_Style1, p.X, p.Y))
                Assert.Equal(Source(p.X, p.Y), At(form.Texture_Adjusted, p.X, p.Y))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MirroredBuildsTheMirrorAndItsThreeRolls()
        Dim form = ShowFormWithSource()
        Try
            form.btn_PatternMirrored.PerformClick()
            Assert.Equal("Mirrored Seamless", form.lbl_PatternMode.Text)
            For Each style In {form.Save_Style1, form.Save_Style2, form.Save_Style3, form.Save_Style4}
                Assert.Equal(New Size(128, 128), style.Size)
            Next
            For Each p In Samples
                Dim c As Color = Source(p.X, p.Y)
                Assert.Equal(c, At(form.Save_Style1, p.X, p.Y))
                Assert.Equal(c, At(form.Save_Style1, 127 - p.X, p.Y))
                Assert.Equal(c, At(form.Save_Style1, p.X, 127 - p.Y))
                Assert.Equal(c, At(form.Save_Style1, 127 - p.X, 127 - p.Y))
                ' Style 2 rolls by half the height, 3 by half the width, 4 by both.
                Assert.Equal(c, At(form.Save_Style2, p.X, p.Y + 64))
                Assert.Equal(c, At(form.Save_Style3, p.X + 64, p.Y))
                Assert.Equal(c, At(form.Save_Style4, p.X + 64, p.Y + 64))
                ' Style 1's far copy at (122, 110) rolls by 64 both ways to (186 mod 128, 174 mod
                ' 128) = (58, 46), which is (63 - 5, 63 - 17).
                Assert.Equal(c, At(form.Save_Style4, 63 - p.X, 63 - p.Y))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HorizontalSeamlessBuildsTheStripAndItsInvertedStrip()
        Dim form = ShowFormWithSource()
        Try
            ClickOn(form.pic_PatternHorizontalSeam)
            Assert.Equal(New Size(128, 64), form.Save_Style1.Size)
            Assert.Equal(New Size(128, 64), form.Save_Style2.Size)
            AssertNotAvailable(form.Save_Style3, form.Save_Style4)
            ' The image shown in pic_Style1 is 128 x 128 although the saved strip is 128 x 64, so
            ' display size and saved size are checked separately.
            Assert.Equal(New Size(128, 128), form.pic_Style1.Image.Size)
            For Each p In Samples
                Assert.Equal(Source(p.X, p.Y), At(form.Save_Style1, p.X, p.Y))
                Assert.Equal(Source(p.X, p.Y), At(form.Save_Style1, 127 - p.X, p.Y))
                ' The inverted strip reads row 63 - y of the texture, so its pixel at (5, 17)
                ' comes from (5, 46), and the mirrored half repeats it at (122, 17).
                Assert.Equal(Source(p.X, 63 - p.Y), At(form.Save_Style2, p.X, p.Y))
                Assert.Equal(Source(p.X, 63 - p.Y), At(form.Save_Style2, 127 - p.X, p.Y))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub VerticalSeamlessBuildsTheStripAndItsInvertedStrip()
        Dim form = ShowFormWithSource()
        Try
            form.btn_PatternVerticalSeam.PerformClick()
            Assert.Equal(New Size(64, 128), form.Save_Style1.Size)
            Assert.Equal(New Size(64, 128), form.Save_Style2.Size)
            AssertNotAvailable(form.Save_Style3, form.Save_Style4)
            Assert.Equal(New Size(128, 128), form.pic_Style1.Image.Size)
            For Each p In Samples
                Assert.Equal(Source(p.X, p.Y), At(form.Save_Style1, p.X, p.Y))
                Assert.Equal(Source(p.X, p.Y), At(form.Save_Style1, p.X, 127 - p.Y))
                ' Here the inversion flips left-right: the pixel at (5, 17) comes from (58, 17)
                ' and is repeated at (5, 110).
                Assert.Equal(Source(63 - p.X, p.Y), At(form.Save_Style2, p.X, p.Y))
                Assert.Equal(Source(63 - p.X, p.Y), At(form.Save_Style2, p.X, 127 - p.Y))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The steps run in order on one form, each relying on the style left current by the step
    ''' before.
    ''' </summary>
    <Fact>
    Public Sub EachPatternModeAcceptsOnlyItsOwnStyles()
        Dim form = ShowFormWithSource()
        Try
            ' Repeated ignores style 2.
            ClickOn(form.pic_Style2)
            Assert.Equal(1, form.Style_Current)
            ' Mirrored offers all four; a seamless mode ignores 3 and 4 ...
            form.btn_PatternMirrored.PerformClick()
            ClickOn(form.pic_Style4)
            Assert.Equal(4, form.Style_Current)
            ' Same rather than Equal: Save_Style must be the very Save_Style4 object.
            Assert.Same(form.Save_Style4, form.Save_Style)
            ' ... and falls back to style 1 from them.
            form.btn_PatternHorizontalSeam.PerformClick()
            Assert.Equal(1, form.Style_Current)
            ClickOn(form.pic_Style3)
            Assert.Equal(1, form.Style_Current)
            ' Style 2 of a seamless mode is kept into Mirrored.
            ClickOn(form.pic_Style2)
            form.btn_PatternMirrored.PerformClick()
            Assert.Equal(2, form.Style_Current)
            Assert.Same(form.Save_Style2, form.Save_Style)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PatternViewTilesTheChosenStyle()
        Dim form = ShowFormWithSource()
        Try
            form.btn_PatternMirrored.PerformClick()
            ClickOn(form.pic_Style3)
            Dim pattern As Bitmap = form.pic_PatternView.Image
            ' 512 is four 128-pixel tiles each way, so (300, 77) maps to (300 mod 128, 77) = (44,
            ' 77) of style 3.
            Assert.Equal(New Size(512, 512), pattern.Size)
            For Each p In {New Point(0, 0), New Point(300, 77), New Point(511, 511)}
                Assert.Equal(At(form.Save_Style3, p.X Mod 128, p.Y Mod 128), pattern.GetPixel(p.X, p.Y))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
