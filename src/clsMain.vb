Public Class clsMain

    ''' <summary>
    ''' Seamless both ways: the input top-left, mirrored left-right top-right, mirrored top-bottom
    ''' bottom-left and mirrored both ways bottom-right, so the result is twice the width and
    ''' height.
    ''' </summary>
    Public Shared Function Mirror_Image(ByVal image_in As Bitmap) As Bitmap
        Dim image_width As Integer = image_in.Width
        Dim image_height As Integer = image_in.Height
        Dim image_out As New Bitmap(image_width * 2, image_height * 2)
        Dim pixel As Color
        For x As Integer = 0 To (image_width - 1) Step 1
            For y As Integer = 0 To (image_height - 1) Step 1
                pixel = image_in.GetPixel(x, y)
                image_out.SetPixel(x, y, pixel)
                image_out.SetPixel((image_out.Width - 1 - x), y, pixel)
                image_out.SetPixel(x, (image_out.Height - 1 - y), pixel)
                image_out.SetPixel((image_out.Width - 1 - x), (image_out.Height - 1 - y), pixel)
            Next
        Next
        Return image_out
    End Function

    ''' <summary>
    ''' The same size as the input, its contents shifted right by x_shift and down by y_shift and
    ''' wrapped round, so that the outer edges meet inside the image.
    ''' </summary>
    Private Shared Function Roll_Image(ByVal image_in As Bitmap, ByVal x_shift As Integer, ByVal y_shift As Integer) As Bitmap
        Dim image_width As Integer = image_in.Width
        Dim image_height As Integer = image_in.Height
        Dim image_out As New Bitmap(image_width, image_height)
        For x As Integer = 0 To (image_width - 1) Step 1
            For y As Integer = 0 To (image_height - 1) Step 1
                image_out.SetPixel((x + x_shift) Mod image_width, (y + y_shift) Mod image_height, image_in.GetPixel(x, y))
            Next
        Next
        Return image_out
    End Function

    Public Shared Function HRoll_Image(ByVal image_in As Bitmap) As Bitmap
        Return Roll_Image(image_in, image_in.Width \ 2, 0)
    End Function

    Public Shared Function VRoll_Image(ByVal image_in As Bitmap) As Bitmap
        Return Roll_Image(image_in, 0, image_in.Height \ 2)
    End Function

    Public Shared Function DRoll_Image(ByVal image_in As Bitmap) As Bitmap
        Return Roll_Image(image_in, image_in.Width \ 2, image_in.Height \ 2)
    End Function

    ''' <summary>
    ''' Horizontal seamless strip, twice the width: the input, or the input flipped top-bottom when
    ''' inverted, followed by its left-right mirror.
    ''' </summary>
    Private Shared Function HSeam_Strip(ByVal image_in As Bitmap, ByVal inverted As Boolean) As Bitmap
        Dim image_width As Integer = image_in.Width
        Dim image_height As Integer = image_in.Height
        Dim image_out As New Bitmap(image_width * 2, image_height)
        Dim pixel As Color
        For x As Integer = 0 To (image_width - 1) Step 1
            For y As Integer = 0 To (image_height - 1) Step 1
                pixel = image_in.GetPixel(x, If(inverted, image_height - 1 - y, y))
                image_out.SetPixel(x, y, pixel)
                image_out.SetPixel((image_out.Width - 1 - x), y, pixel)
            Next
        Next
        Return image_out
    End Function

    Public Shared Function HSeam_Image(ByVal image_in As Bitmap) As Bitmap
        Return HSeam_Strip(image_in, False)
    End Function

    Public Shared Function HSeam_Inverted_Image(ByVal image_in As Bitmap) As Bitmap
        Return HSeam_Strip(image_in, True)
    End Function

    ''' <summary>
    ''' Vertical seamless strip, twice the height: the input, or the input flipped left-right when
    ''' inverted, above its top-bottom mirror.
    ''' </summary>
    Private Shared Function VSeam_Strip(ByVal image_in As Bitmap, ByVal inverted As Boolean) As Bitmap
        Dim image_width As Integer = image_in.Width
        Dim image_height As Integer = image_in.Height
        Dim image_out As New Bitmap(image_width, image_height * 2)
        Dim pixel As Color
        For x As Integer = 0 To (image_width - 1) Step 1
            For y As Integer = 0 To (image_height - 1) Step 1
                pixel = image_in.GetPixel(If(inverted, image_width - 1 - x, x), y)
                image_out.SetPixel(x, y, pixel)
                image_out.SetPixel(x, (image_out.Height - 1 - y), pixel)
            Next
        Next
        Return image_out
    End Function

    Public Shared Function VSeam_Image(ByVal image_in As Bitmap) As Bitmap
        Return VSeam_Strip(image_in, False)
    End Function

    Public Shared Function VSeam_Inverted_Image(ByVal image_in As Bitmap) As Bitmap
        Return VSeam_Strip(image_in, True)
    End Function

    ''' <summary>
    ''' A copy of the input with the DEMO overlay stretched over it.
    ''' </summary>
    Public Shared Function TaME_Demo_Overlay(ByVal image_in As Bitmap) As Bitmap
        Dim image_out As New Bitmap(image_in)
        Using overlay_graphic As Graphics = Graphics.FromImage(image_out)
            overlay_graphic.DrawImage(My.Resources.DemoOverlay, 0, 0, image_out.Width, image_out.Height)
        End Using
        Return image_out
    End Function

End Class
