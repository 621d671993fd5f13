' Lets the user pick a power-of-two texture region from a loaded source image through a
' scaled-down thumbnail, and renders that region into preview images. Thumbnail and overlay-box
' clicks, corner and centre buttons, and one-pixel steps set a position.
' SourceImage_ValidatePixels or SourceImage_AdjustPixels map that position to a source corner,
' using the multipliers from SourceImage_UpdateDimensions, and clamp it so the selection stays
' inside the image. Size buttons and two trackbars set Selection_SizeX/SizeY and keep each other
' in step. On a change, the same chain runs: the coordinates label, Texture_Update,
' Texture_Display or Texture_Display512, then Rotate_Update, Style_Update and Pattern_Update, with
' BorderSize_Validate added for size changes. Each click and trackbar handler holds the shared
' Processing_Actions flag, so events raised by its own control updates return at once, and a timer
' redraws the blinking selection box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " FORM1 Routines "

    ''' <summary>
    ''' Shows the stored filename string in the label and does not read the image itself.
    ''' </summary>
    Private Sub SourceImage_ShowFilename()
        lbl_SourceFile.Text = SourceImage_Filename
    End Sub


    ''' <summary>
    ''' Must run after SourceImage is replaced and before any click, clamp or box redraw, since all
    ''' of those scale through the four multipliers set here. Example: a 1920 × 1080 source on a 480
    ''' × 360 thumbnail gives thumbnail-to-source multipliers 4 and 3, and source-to-thumbnail
    ''' multipliers 0.25 and 0.333….
    ''' </summary>
    Private Sub SourceImage_UpdateDimensions()
        ' Read image dimensions
        SourceImage_Wide = SourceImage.Width
        SourceImage_High = SourceImage.Height
        ' Str puts a leading space before a positive number, which Trim removes, so the label
        ' reads like "1920  x 1080".
        SourceImage_Dimensions = Trim(Str(SourceImage_Wide)) & "  x " & Trim(Str(SourceImage_High))
        lbl_SourceSize.Text = SourceImage_Dimensions

        ' Calculate scaling multiplier from thumbnail to full-size image
        ThumbImage_Xmultiplier = SourceImage_Wide / ThumbImage_Wide
        ThumbImage_Ymultiplier = SourceImage_High / ThumbImage_High

        ' Calculate scaling muliplier from full-size image to thumbnail
        SourceImage_Xmultiplier = ThumbImage_Wide / SourceImage_Wide
        SourceImage_Ymultiplier = ThumbImage_High / SourceImage_High
    End Sub


    ''' <summary>
    ''' Maps the thumbnail position in ThumbImage_Xpix/Ypix to a source top-left corner, clamps it
    ''' and reports for each axis whether the corner moved. It saves the current source corner as
    ''' the previous one itself, so callers only need to set the thumbnail position first. Example
    ''' with multiplier 4: thumbnail X 100 gives source X 400.
    ''' </summary>
    Private Sub SourceImage_ValidatePixels()
        ' Calculate the current full image pixel location from the thumbnail image mouse click location
        SourceImage_Xprev = SourceImage_Xpix
        SourceImage_Yprev = SourceImage_Ypix
        SourceImage_Xpix = Int(ThumbImage_Xpix * ThumbImage_Xmultiplier)
        SourceImage_Ypix = Int(ThumbImage_Ypix * ThumbImage_Ymultiplier)
        SourceImage_Xchanged = True
        ' Validate new pixel location
        Select Case True
            Case SourceImage_Xpix < 0
                SourceImage_Xpix = 0
                ThumbImage_Xpix = 0
            ' The right-edge clamp keeps X + size + 1 within the width. Example: with width 1920
            ' and size 64, any X above 1855 becomes 1855, and the thumbnail X is recomputed as
            ' Int(1855 × 0.25) = 463.
            Case (SourceImage_Xpix + Selection_SizeX + 1) > SourceImage_Wide
                SourceImage_Xpix = SourceImage_Wide - Selection_SizeX - 1
                ThumbImage_Xpix = Int(SourceImage_Xpix * SourceImage_Xmultiplier)
            Case SourceImage_Xpix = SourceImage_Xprev
                SourceImage_Xchanged = False
            ' Case Else leaves ThumbImage_Xpix at the raw clicked value rather than re-deriving it
            ' from the source corner.
            Case Else
        End Select
        ' The Y axis follows the same rules independently, so one axis can clamp while the other
        ' reports no change.
        SourceImage_Ychanged = True
        Select Case True
            Case SourceImage_Ypix < 0
                SourceImage_Ypix = 0
                ThumbImage_Ypix = 0
            Case (SourceImage_Ypix + Selection_SizeY + 1) > SourceImage_High
                SourceImage_Ypix = SourceImage_High - Selection_SizeY - 1
                ThumbImage_Ypix = Int(SourceImage_Ypix * SourceImage_Ymultiplier)
            Case SourceImage_Ypix = SourceImage_Yprev
                SourceImage_Ychanged = False
            Case Else
        End Select
    End Sub


    ''' <summary>
    ''' Clamps a source corner that the caller has already moved directly, which is the reverse
    ''' direction of SourceImage_ValidatePixels. It does not save the previous corner, so callers
    ''' must copy SourceImage_Xpix/Ypix into the Prev fields before changing them, or the unchanged
    ''' test compares against old values. Every outcome here re-derives the thumbnail position from
    ''' the source corner.
    ''' </summary>
    Private Sub SourceImage_AdjustPixels()
        ' Set source image from pixel adjustment button
        SourceImage_Xchanged = True
        Select Case True
            ' A left step from X 0 gives −1, which lands here and is reset to 0. Because this case
            ' comes before the unchanged test, Xchanged stays True and the caller redraws even
            ' though the corner did not move.
            Case SourceImage_Xpix < 0
                SourceImage_Xpix = 0
                ThumbImage_Xpix = 0
            Case (SourceImage_Xpix + Selection_SizeX + 1) > SourceImage_Wide
                SourceImage_Xpix = SourceImage_Wide - Selection_SizeX - 1
                ThumbImage_Xpix = Int(SourceImage_Xpix * SourceImage_Xmultiplier)
            Case SourceImage_Xpix = SourceImage_Xprev
                SourceImage_Xchanged = False
            Case Else
                ' Keeps the box in step with one-pixel moves. With multiplier 0.25, source X 400
                ' to 403 all map to thumbnail X 100, so the box moves only every fourth step.
                ThumbImage_Xpix = Int(SourceImage_Xpix * SourceImage_Xmultiplier)
        End Select
        SourceImage_Ychanged = True
        Select Case True
            Case SourceImage_Ypix < 0
                SourceImage_Ypix = 0
                ThumbImage_Ypix = 0
            Case (SourceImage_Ypix + Selection_SizeY + 1) > SourceImage_High
                SourceImage_Ypix = SourceImage_High - Selection_SizeY - 1
                ThumbImage_Ypix = Int(SourceImage_Ypix * SourceImage_Ymultiplier)
            Case SourceImage_Ypix = SourceImage_Yprev
                SourceImage_Ychanged = False
            Case Else
                ThumbImage_Ypix = Int(SourceImage_Ypix * SourceImage_Ymultiplier)
        End Select
    End Sub


    ''' <summary>
    ''' Shows the clamped source corner, not the thumbnail position.
    ''' </summary>
    Private Sub SourceImage_DisplayCoords()
        lbl_SourceLocation.Text = String.Format("X: {0}    Y: {1}", SourceImage_Xpix, SourceImage_Ypix)
    End Sub


    Private Sub Thumbnail_Create()
        ' Create the thumbnail image and display it
        ' The thumbnail is always stretched to 480 × 360 whatever the source aspect ratio, so the
        ' X and Y multipliers differ for sources that are not 4:3.
        ThumbImage = New Bitmap(SourceImage, ThumbImage_Wide, ThumbImage_High)
        ' The click handlers treat pic_Thumbnail client coordinates as thumbnail pixels and scale
        ' them by the ThumbImage multipliers, which are computed from ThumbImage_Wide and
        ' ThumbImage_High.
        pic_Thumbnail.Image = ThumbImage
    End Sub


    Private Sub Thumbnail_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Thumbnail.MouseEnter
        ' Make the thumbnail border visible when the mouse is over the thumbnail
        pic_ThumbBorder.Visible = True
    End Sub


    Private Sub Thumbnail_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Thumbnail.MouseLeave
        ' Hide the thumbnail border when the mouse leaves the thumbnail image
        pic_ThumbBorder.Visible = False
    End Sub


    ''' <summary>
    ''' Moves the selection to the clicked thumbnail point. It re-extracts the texture and reruns
    ''' the downstream updates only when the clamped source corner changes on at least one axis.
    ''' While that chain runs, Processing_Actions makes any further click return at once.
    ''' </summary>
    Private Sub Thumbnail_Clicked _
        (ByVal sender As System.Object, _
         ByVal e As System.Windows.Forms.MouseEventArgs _
         ) Handles pic_Thumbnail.MouseClick

        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        ' Find the current cursor position on the thumbnail image
        Dim ThumbnailLocation As Point = pic_Thumbnail.PointToClient(Cursor.Position)

        ' Process a mouse click in the thumbnail image
        If e.Button = MouseButtons.Left Then
            ' The Prev fields keep the old thumbnail position, but the change test itself is made
            ' on source pixels inside SourceImage_ValidatePixels.
            ThumbImage_Xprev = ThumbImage_Xpix
            ThumbImage_Yprev = ThumbImage_Ypix
            ThumbImage_Xpix = ThumbnailLocation.X
            ThumbImage_Ypix = ThumbnailLocation.Y
            SourceImage_ValidatePixels()
            If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
                SourceImage_DisplayCoords()
                Texture_Update()
                ' Only a Selection_Size of exactly 512 uses the full-size 512 × 512 preview. Every
                ' other size uses the 256 × 256 preview with its underlay.
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                Style_Update()
                Pattern_Update()
            End If
        End If
        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Runs on every TimerSelection tick and is also called directly after a size change. It
    ''' rebuilds the overlay picture box as a dotted outline, sized to the selection in thumbnail
    ''' pixels and placed at the thumbnail position. The outline flips between black and white on
    ''' each call, so it blinks and stays visible on both light and dark images.
    ''' </summary>
    Private Sub SelectionBox_Update() Handles TimerSelection.Tick
        ' Draw selection box
        SelectionBox_Location = New Point(ThumbImage_Xpix, ThumbImage_Ypix)
        ' Example: a 64-pixel selection at multiplier 0.25 gives a 16-pixel box. An 8-pixel
        ' selection at multiplier 0.1 would give Int(0.8) = 0, which is raised to 1.
        SelectionBox_Wide = Math.Max(1, Int(SourceImage_Xmultiplier * Selection_SizeX))
        SelectionBox_High = Math.Max(1, Int(SourceImage_Ymultiplier * Selection_SizeY))
        Dim Style_SelectionBoxLineSize As Integer = 2
        Dim Style_SelectionBoxBlackPen As New Pen(Color.Black, Style_SelectionBoxLineSize)
        Style_SelectionBoxBlackPen.DashStyle = Drawing2D.DashStyle.Dot
        Dim Style_SelectionBoxWhitePen As New Pen(Color.White, Style_SelectionBoxLineSize)
        Style_SelectionBoxWhitePen.DashStyle = Drawing2D.DashStyle.Dot
        ' Bitmap rejects a zero width or height, so both box dimensions are kept at least 1.
        Dim SelectionBox_ToggleImage As New Bitmap(SelectionBox_Wide, SelectionBox_High)
        Dim SelectionBox_ToggleGraphics As Graphics = Drawing.Graphics.FromImage(SelectionBox_ToggleImage)

        pic_SelectedArea.Size = New Size(SelectionBox_Wide, SelectionBox_High)
        pic_SelectedArea.Location = SelectionBox_Location
        ' A direct call outside the timer, as the size path makes, also flips the colour, so the
        ' blink phase shifts by one.
        SelectionBox_Toggle = Not SelectionBox_Toggle
        Select Case SelectionBox_Toggle
            Case False
                ' The rectangle is one pixel narrower and shorter than the bitmap, for example 15
                ' × 15 on a 16 × 16 box, so its far edges fall on the bitmap's last column and
                ' row.
                SelectionBox_ToggleGraphics.DrawRectangle _
                    (Style_SelectionBoxBlackPen, _
                     New Rectangle(0, 0, _
                                   SelectionBox_Wide - Style_SelectionBoxLineSize + 1, _
                                   SelectionBox_High - Style_SelectionBoxLineSize + 1 _
                                   ) _
                     )
            Case Else
                SelectionBox_ToggleGraphics.DrawRectangle _
                    (Style_SelectionBoxWhitePen, New Rectangle(0, 0, _
                                                               SelectionBox_Wide - Style_SelectionBoxLineSize + 1, _
                                                               SelectionBox_High - Style_SelectionBoxLineSize + 1) _
                                                               )
        End Select
        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' holds a disposed image. The pens and Graphics are freed here because a fresh set is made
        ' on every call.
        Dim SelectionBox_OldImage As Image = pic_SelectedArea.Image
        pic_SelectedArea.Image = SelectionBox_ToggleImage
        If SelectionBox_OldImage IsNot Nothing Then SelectionBox_OldImage.Dispose()
        SelectionBox_ToggleGraphics.Dispose()
        Style_SelectionBoxBlackPen.Dispose()
        Style_SelectionBoxWhitePen.Dispose()

    End Sub


    ''' <summary>
    ''' Handles clicks that land on the overlay box itself. The click arrives in the box's own
    ''' client coordinates, so the box's top-left in the thumbnail is added to get a thumbnail
    ''' position. From there it follows the thumbnail click path.
    ''' </summary>
    Private Sub SelectionBox_Clicked _
        (ByVal sender As System.Object, _
         ByVal e As System.Windows.Forms.MouseEventArgs _
         ) Handles pic_SelectedArea.MouseClick

        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        ' Find the current cursor position on the selection box
        Dim SelectionBoxLocation As Point = pic_SelectedArea.PointToClient(Cursor.Position)

        ' Process a mouse click in the selection box
        If e.Button = MouseButtons.Left Then
            ThumbImage_Xprev = ThumbImage_Xpix
            ThumbImage_Yprev = ThumbImage_Ypix
            ' Example: a box at (200, 100) clicked at (5, 7) gives thumbnail point (205, 107).
            ThumbImage_Xpix = SelectionBox_Location.X + SelectionBoxLocation.X
            ThumbImage_Ypix = SelectionBox_Location.Y + SelectionBoxLocation.Y
            SourceImage_ValidatePixels()
            If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
                ' Moves the stored box location at once, so a second click before the next timer
                ' tick is translated from the new box position.
                SelectionBox_Location = New Point(ThumbImage_Xpix, ThumbImage_Ypix)
                SourceImage_DisplayCoords()
                Texture_Update()
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                Style_Update()
                Pattern_Update()
            End If
        End If
        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Sets an initial 64 × 64 selection through the same path as the size buttons. It sets
    ''' Processing_Actions without checking it first and clears it afterwards, so trackbar events
    ''' raised while the trackbars are synced return early. A source smaller than 64 on either side
    ''' keeps the previous Selection_Size, and nothing else changes.
    ''' </summary>
    Private Sub Texture_Default()
        ' Starts with a 64 x 64 selection when the image is large enough
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 64
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Copies the source region of Selection_SizeX × Selection_SizeY whose top-left is the clamped
    ''' source corner into a new bitmap of that size, and makes the copy the current texture. The
    ''' corner and sizes must already be final and clamped when this runs, because the copy
    ''' rectangle is built from them unchanged.
    ''' </summary>
    Private Sub Texture_Update()
        Dim Selection_Rectangle As System.Drawing.Rectangle
        Dim Texture_Blank As New Bitmap(Selection_SizeX, Selection_SizeY)

        ' Set the size and location of the texture rectangle to be selected
        Selection_Rectangle = New System.Drawing.Rectangle(SourceImage_Xpix, SourceImage_Ypix, Selection_SizeX, Selection_SizeY)

        ' BitmapConverted is the image that the texture will be drawn to
        Dim BitmapConverted As Bitmap = System.Drawing.Image.FromHbitmap(Texture_Blank.GetHbitmap())
        ' The blank bitmap is only needed for its GDI handle, so it is disposed once the drawing
        ' target has been made from it.
        Texture_Blank.Dispose()

        ' Create the texture rectangle to be selected
        Dim Texture_Rectangle As New Rectangle(0, 0, Selection_SizeX, Selection_SizeY)

        ' Select the texture and display it
        Dim Graphic_BitmapConverted As System.Drawing.Graphics = Drawing.Graphics.FromImage(BitmapConverted)
        ' The source rectangle is read in pixels and drawn into a destination rectangle of the
        ' same size, so the copy involves no scaling.
        Graphic_BitmapConverted.DrawImage(SourceImage, Texture_Rectangle, Selection_Rectangle, GraphicsUnit.Pixel)

        ' Set the current selected texture to the result of the selection
        Texture_Selected = BitmapConverted
        ' Both fields now refer to the same Bitmap object, so an in-place change made through one
        ' is seen through the other.
        Texture_Adjusted = Texture_Selected
        ' Display the size of the texture array being selected
        lbl_TextureSize.Text = Selection_SizeX.ToString() + " x " + Selection_SizeY.ToString()

        Graphic_BitmapConverted.Dispose()
    End Sub


    ''' <summary>
    ''' Builds the 256 × 256 preview. The underlay resource fills the background and the texture is
    ''' drawn over it at the top-left, so any area a smaller texture does not cover still shows the
    ''' underlay. Refresh repaints the picture box immediately instead of waiting for the message
    ''' loop.
    ''' </summary>
    Private Sub Texture_Display()
        Dim Displayed_Bitmap As New Bitmap(256, 256)

        Dim Graphic_Displayed_Bitmap As System.Drawing.Graphics = Drawing.Graphics.FromImage(Displayed_Bitmap)
        ' Draw the purely black image with gridlines set every X2 bits and with X,Y coordinates scale in the background
        Graphic_Displayed_Bitmap.DrawImage(My.Resources.SelectedTexture_Underlay, 0, 0)
        ' Show overlay of the selected texture over the black bitmap background
        Graphic_Displayed_Bitmap.DrawImage(Texture_Selected, 0, 0)
        Texture_Displayed = Displayed_Bitmap
        pic_SelectedTexture.Image = Texture_Displayed
        pic_SelectedTexture.Refresh()
        Graphic_Displayed_Bitmap.Dispose()
    End Sub


    ''' <summary>
    ''' Used when Selection_Size is 512. The texture is drawn at the origin of a 512 × 512 bitmap
    ''' with no underlay, then shown the same way as the smaller preview.
    ''' </summary>
    Private Sub Texture_Display512()
        ' Texture is displayed at X1 - real size (512 x 512 px)
        Dim Displayed_Bitmap As New Bitmap(512, 512)

        Dim Graphic_Displayed_Bitmap As System.Drawing.Graphics = Drawing.Graphics.FromImage(Displayed_Bitmap)

        ' Draw the selected texture to the background
        Graphic_Displayed_Bitmap.DrawImage(Texture_Selected, 0, 0)
        Texture_Displayed = Displayed_Bitmap
        pic_SelectedTexture.Image = Texture_Displayed
        pic_SelectedTexture.Refresh()
        Graphic_Displayed_Bitmap.Dispose()
    End Sub


    ''' <summary>
    ''' The tick value plus 2 is the exponent: tick 1 gives 2^3 = 8 and tick 4 gives 2^6 = 64.
    ''' Texture_Trackbar_GetXYvalues must have run first to set the choices.
    ''' </summary>
    Private Sub Texture_PowerOf2_fromTrackbarTick()
        ' Determine the current exponent of X and Y selection based on power of 2 "ticks" on the trackbar
        Texture_X_PowerOf2exponent = (Texture_TrackbarX_Choice + 2)
        Texture_Y_PowerOf2exponent = (Texture_TrackbarY_Choice + 2)
    End Sub


    ''' <summary>
    ''' Reverses the tick mapping for the current sizes, so a size of 64 gives exponent 6. Only
    ''' powers of two yield whole exponents, and the trackbar assignment relies on that.
    ''' </summary>
    Private Sub Texture_PowerOf2_fromSelectionSize()
        ' Determine the exponent of X and Y selection based on the current selection
        Texture_X_PowerOf2exponent = Math.Log(Selection_SizeX, 2)
        Texture_Y_PowerOf2exponent = Math.Log(Selection_SizeY, 2)
    End Sub


    ''' <summary>
    ''' The height trackbar runs inverted, so its choice is Maximum − Value + 1. Example: Maximum 7
    ''' and Value 2 give choice 6, exponent 8 and height 256, while Value 7 gives choice 1 and
    ''' height 8.
    ''' </summary>
    Private Sub Texture_Trackbar_GetXYvalues()
        ' Determine the user's choice for X and Y power of 2 sizes on the trackbar
        Texture_TrackbarX_Choice = trk_TextureSizeWide.Value
        Texture_TrackbarY_Choice = (trk_TextureSizeHigh.Maximum - trk_TextureSizeHigh.Value) + 1
    End Sub


    ''' <summary>
    ''' Moves both trackbars to match Selection_SizeX/SizeY, the reverse of reading them. Setting
    ''' Value raises ValueChanged, and those handlers return at once because callers hold
    ''' Processing_Actions.
    ''' </summary>
    Private Sub Texture_Trackbar_SetXYvalues()
        ' Read the current selection and set the texture X and Y trackbars to these values
        Texture_PowerOf2_fromSelectionSize()
        trk_TextureSizeWide.Value = (Texture_X_PowerOf2exponent - 2)
        ' Solves the read formula for Value: exponent = Maximum − Value + 3, so Value = Maximum −
        ' exponent + 3. Example: Maximum 7 and size 64 (exponent 6) give Value 4.
        trk_TextureSizeHigh.Value = (trk_TextureSizeHigh.Maximum - Texture_Y_PowerOf2exponent) + 3
    End Sub


    ''' <summary>
    ''' Changes the selection height from the inverted height trackbar. When the axes are locked,
    ''' the width trackbar moves to the same choice and both sizes plus Selection_Size follow it.
    ''' Otherwise only Selection_SizeY changes and Selection_Size keeps its old value, so the choice
    ''' of 512 preview still follows Selection_Size. The chain runs whether or not the corner moved.
    ''' </summary>
    Private Sub Texture_TrackbarSizeHigh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trk_TextureSizeHigh.ValueChanged

        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Texture_Trackbar_GetXYvalues()
        Texture_PowerOf2_fromTrackbarTick()

        Select Case True
            Case Selection_XYlocked
                ' Setting the width trackbar raises its ValueChanged, which exits on
                ' Processing_Actions, so this assignment does not recurse.
                trk_TextureSizeWide.Value = Texture_TrackbarY_Choice
                Selection_Size = 2 ^ (Texture_Y_PowerOf2exponent)
                Selection_SizeX = 2 ^ (Texture_Y_PowerOf2exponent)
                Selection_SizeY = 2 ^ (Texture_Y_PowerOf2exponent)
                ' Re-derives the source corner from the stored thumbnail position and re-clamps it
                ' for the new size. A corner reached by one-pixel steps therefore returns to the
                ' thumbnail's multiple, for example source 401, thumbnail 100 and multiplier 4
                ' give 400.
                SourceImage_ValidatePixels()
                SourceImage_DisplayCoords()
                Texture_Update()
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                BorderSize_Validate()
                Style_Update()
                Pattern_Update()

            Case Else
                Selection_SizeY = 2 ^ (Texture_Y_PowerOf2exponent)
                SourceImage_ValidatePixels()
                SourceImage_DisplayCoords()
                Texture_Update()
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                BorderSize_Validate()
                Style_Update()
                Pattern_Update()
        End Select
        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Width counterpart of the height handler. The width trackbar is not inverted, so its exponent
    ''' is simply Value + 2, for example Value 4 gives 64.
    ''' </summary>
    Private Sub Texture_TrackbarSizeWide_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trk_TextureSizeWide.ValueChanged

        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        ' Selection locked - set both to same size
        Dim Texture_TrackbarX_Exp As Integer = trk_TextureSizeWide.Value + 2

        Select Case True
            Case Selection_XYlocked
                ' Puts the inverted height trackbar on the same size: Value 4 with Maximum 7 gives
                ' 4, and reading it back gives choice 7 − 4 + 1 = 4. This relies on both trackbars
                ' having the same Maximum, since the height position is computed from the width
                ' trackbar's Maximum.
                trk_TextureSizeHigh.Value = (-trk_TextureSizeWide.Value) + trk_TextureSizeWide.Maximum + 1
                Selection_Size = 2 ^ (Texture_TrackbarX_Exp)
                Selection_SizeX = 2 ^ (Texture_TrackbarX_Exp)
                Selection_SizeY = 2 ^ (Texture_TrackbarX_Exp)
                SourceImage_ValidatePixels()
                SourceImage_DisplayCoords()
                Texture_Update()
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                BorderSize_Validate()
                Style_Update()
                Pattern_Update()
            Case Else
                ' Unlocked, so only the width changes, and Selection_Size and the height stay as
                ' they were.
                Selection_SizeX = 2 ^ (Texture_TrackbarX_Exp)
                SourceImage_ValidatePixels()
                SourceImage_DisplayCoords()
                Texture_Update()
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                Rotate_Update()
                BorderSize_Validate()
                Style_Update()
                Pattern_Update()
        End Select

        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Applies a square Selection_Size to both axes and runs the full update chain, including
    ''' syncing the trackbars and redrawing the box at once instead of waiting for the timer.
    ''' Callers must already have checked that the source is at least Selection_Size on both sides.
    ''' They must also hold Processing_Actions, so the trackbar updates do not start their own
    ''' handlers.
    ''' </summary>
    Private Sub Texture_ResizeButton_ValidateSize()
        Selection_SizeX = Selection_Size
        Selection_SizeY = Selection_Size
        Texture_Trackbar_SetXYvalues()
        ' Clamping comes before the box redraw and the texture copy, so both use a corner that
        ' fits the new size.
        SourceImage_ValidatePixels()
        SelectionBox_Update()
        SourceImage_DisplayCoords()
        Texture_Update()

        If Selection_Size <> 512 Then
            Texture_Display()
        Else
            Texture_Display512()
        End If

        Rotate_Update()
        BorderSize_Validate()
        Style_Update()
        Pattern_Update()
    End Sub


    ''' <summary>
    ''' The size buttons' hover handlers only switch the caption colour, red on enter and navy on
    ''' leave, and do not touch selection state.
    ''' </summary>
    Private Sub Texture_ResizeButton_8x8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize8x8.MouseEnter
        btn_TextureSize8x8.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_8x8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize8x8.MouseLeave
        btn_TextureSize8x8.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Requests an 8 × 8 selection. The previous size is saved first so that a source narrower or
    ''' shorter than 8 pixels can restore it. In that case nothing else runs, and the trackbars,
    ''' position and texture stay as they were.
    ''' </summary>
    Private Sub Texture_ResizeButton_8x8_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize8x8.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 8
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    Private Sub Texture_ResizeButton_16x16_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize16x16.MouseEnter
        btn_TextureSize16x16.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_16x16_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize16x16.MouseLeave
        btn_TextureSize16x16.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Same flow as the 8 × 8 button, for 16 pixels.
    ''' </summary>
    Private Sub Texture_ResizeButton_16x16_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize16x16.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 16
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    Private Sub Texture_ResizeButton_32x32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize32x32.MouseEnter
        btn_TextureSize32x32.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_32x32_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize32x32.MouseLeave
        btn_TextureSize32x32.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Same flow, for 32 pixels. Example: a 20 × 40 source keeps its current size because 20 &lt;
    ''' 32.
    ''' </summary>
    Private Sub Texture_ResizeButton_32x32_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize32x32.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 32
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    Private Sub Texture_ResizeButton_64x64_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize64x64.MouseEnter
        btn_TextureSize64x64.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_64x64_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize64x64.MouseLeave
        btn_TextureSize64x64.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Same flow, for 64 pixels, which is the size Texture_Default also sets.
    ''' </summary>
    Private Sub Texture_ResizeButton_64x64_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize64x64.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 64
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    Private Sub Texture_ResizeButton_128x128_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize128x128.MouseEnter
        btn_TextureSize128x128.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_128x128_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize128x128.MouseLeave
        btn_TextureSize128x128.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Same flow, for 128 pixels.
    ''' </summary>
    Private Sub Texture_ResizeButton_128x128_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize128x128.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 128
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    Private Sub Texture_ResizeButton_256x256_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize256x256.MouseEnter
        btn_TextureSize256x256.ForeColor = Color.Red
    End Sub


    Private Sub Texture_ResizeButton_256x256_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize256x256.MouseLeave
        btn_TextureSize256x256.ForeColor = Color.Navy
    End Sub


    ''' <summary>
    ''' Same flow, for 256 pixels. Example: a 300 × 200 source rejects it because 200 &lt; 256.
    ''' </summary>
    Private Sub Texture_ResizeButton_256x256_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TextureSize256x256.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True
        Selection_Prev = Selection_Size
        Selection_Size = 256
        If (SourceImage_Wide >= Selection_Size And SourceImage_High >= Selection_Size) Then
            Texture_ResizeButton_ValidateSize()
        Else
            Selection_Size = Selection_Prev
        End If
        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' Snaps the selection to the top-left by setting the thumbnail position to (0, 0), which maps
    ''' to source (0, 0). As with a click, the chain runs only if the corner moves.
    ''' </summary>
    Private Sub AdjustSelection_UpperLeft(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUL.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Dim AdjustedLocation As Point = New Point(0, 0)

        ThumbImage_Xprev = ThumbImage_Xpix
        ThumbImage_Yprev = ThumbImage_Ypix
        ThumbImage_Xpix = AdjustedLocation.X
        ThumbImage_Ypix = AdjustedLocation.Y

        SourceImage_ValidatePixels()
        If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If

        Processing_Actions = False
    End Sub


    ''' <summary>
    ''' The adjustment buttons' hover handlers swap between the normal and focus resource images and
    ''' change no state.
    ''' </summary>
    Private Sub AdjustSelection_UL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUL.MouseEnter
        btn_AdjustSelectionUL.Image = My.Resources.AdjustmentButton_TL_Focus
    End Sub


    Private Sub AdjustSelection_UL_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUL.MouseLeave
        btn_AdjustSelectionUL.Image = My.Resources.AdjustmentButton_TL
    End Sub


    ''' <summary>
    ''' Puts the thumbnail position on the last thumbnail column and leaves the right-edge clamp to
    ''' limit it. Example: with a thumbnail 480 wide, multiplier 4, source 1920 and size 64, 479 × 4
    ''' = 1916 is clamped to 1855.
    ''' </summary>
    Private Sub AdjustSelection_UpperRight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUR.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Dim AdjustedLocation As Point = New Point(ThumbImage_Wide - 1, 0)

        ThumbImage_Xprev = ThumbImage_Xpix
        ThumbImage_Yprev = ThumbImage_Ypix
        ThumbImage_Xpix = AdjustedLocation.X
        ThumbImage_Ypix = AdjustedLocation.Y

        SourceImage_ValidatePixels()
        If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If

        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_UR_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUR.MouseEnter
        btn_AdjustSelectionUR.Image = My.Resources.AdjustmentButton_TR_Focus
    End Sub


    Private Sub AdjustSelection_UR_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUR.MouseLeave
        btn_AdjustSelectionUR.Image = My.Resources.AdjustmentButton_TR
    End Sub


    ''' <summary>
    ''' Lower-left counterpart: the thumbnail position is column 0 on the last row, so source X
    ''' becomes 0 and Y is limited by the bottom-edge clamp.
    ''' </summary>
    Private Sub AdjustSelection_LowerLeft(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLL.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Dim AdjustedLocation As Point = New Point(0, ThumbImage_High - 1)

        ThumbImage_Xprev = ThumbImage_Xpix
        ThumbImage_Yprev = ThumbImage_Ypix
        ThumbImage_Xpix = AdjustedLocation.X
        ThumbImage_Ypix = AdjustedLocation.Y

        SourceImage_ValidatePixels()
        If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If

        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_LL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLL.MouseEnter
        btn_AdjustSelectionLL.Image = My.Resources.AdjustmentButton_BL_Focus
    End Sub


    Private Sub AdjustSelection_LL_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLL.MouseLeave
        btn_AdjustSelectionLL.Image = My.Resources.AdjustmentButton_BL
    End Sub


    ''' <summary>
    ''' Lower-right: both axes start at the last thumbnail pixel and are limited by their edge
    ''' clamps.
    ''' </summary>
    Private Sub AdjustSelection_LowerRight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLR.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Dim AdjustedLocation As Point = New Point(ThumbImage_Wide - 1, ThumbImage_High - 1)

        ThumbImage_Xprev = ThumbImage_Xpix
        ThumbImage_Yprev = ThumbImage_Ypix
        ThumbImage_Xpix = AdjustedLocation.X
        ThumbImage_Ypix = AdjustedLocation.Y

        SourceImage_ValidatePixels()
        If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If

        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_LR_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLR.MouseEnter
        btn_AdjustSelectionLR.Image = My.Resources.AdjustmentButton_BR_Focus
    End Sub


    Private Sub AdjustSelection_LR_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLR.MouseLeave
        btn_AdjustSelectionLR.Image = My.Resources.AdjustmentButton_BR
    End Sub


    ''' <summary>
    ''' Centres the box on the thumbnail by subtracting half the box size from half the thumbnail
    ''' size. Example: a thumbnail 480 wide and a box of 16 give X = 240 − 8 = 232, which maps to
    ''' source X 928 at multiplier 4. It uses the box size from the last timer tick or size change.
    ''' </summary>
    Private Sub AdjustSelection_MidScreen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionMS.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        Dim MidScreenX As Integer = Int(ThumbImage_Wide / 2) - Int(SelectionBox_Wide / 2)
        Dim MidScreenY As Integer = Int(ThumbImage_High / 2) - Int(SelectionBox_High / 2)
        Dim AdjustedLocation As Point = New Point(MidScreenX, MidScreenY)
        ThumbImage_Xprev = ThumbImage_Xpix
        ThumbImage_Yprev = ThumbImage_Ypix
        ThumbImage_Xpix = AdjustedLocation.X
        ThumbImage_Ypix = AdjustedLocation.Y

        SourceImage_ValidatePixels()
        If (SourceImage_Xchanged = True) Or (SourceImage_Ychanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_MS_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionMS.MouseEnter
        btn_AdjustSelectionMS.Image = My.Resources.AdjustmentButton_MS_Focus
    End Sub


    Private Sub AdjustSelection_MS_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionMS.MouseLeave
        btn_AdjustSelectionMS.Image = My.Resources.AdjustmentButton_MS
    End Sub


    ''' <summary>
    ''' Moves the selection one source pixel left. The Prev fields are set here because
    ''' SourceImage_AdjustPixels does not set them. Only Xchanged is checked, since the Y comparison
    ''' sees no change. At X 0 the clamp keeps 0 but still reports a change, so the chain reruns.
    ''' </summary>
    Private Sub AdjustSelection_PixelLeft(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLF.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        SourceImage_Xprev = SourceImage_Xpix
        SourceImage_Yprev = SourceImage_Ypix

        SourceImage_Xpix -= 1
        SourceImage_AdjustPixels()
        If (SourceImage_Xchanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_LF_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLF.MouseEnter
        btn_AdjustSelectionLF.Image = My.Resources.AdjustmentButton_LF_Focus
    End Sub


    Private Sub AdjustSelection_LF_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionLF.MouseLeave
        btn_AdjustSelectionLF.Image = My.Resources.AdjustmentButton_LF
    End Sub


    ''' <summary>
    ''' Moves one source pixel right. At the right limit the step is clamped back, for example 1855
    ''' + 1 with width 1920 and size 64 returns to 1855, and this is still reported as a change.
    ''' </summary>
    Private Sub AdjustSelection_PixelRight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionRT.Click
        If Processing_Actions = True Then Exit Sub
        Processing_Actions = True

        SourceImage_Xprev = SourceImage_Xpix
        SourceImage_Yprev = SourceImage_Ypix

        SourceImage_Xpix += 1
        SourceImage_AdjustPixels()
        If (SourceImage_Xchanged = True) Then
            SourceImage_DisplayCoords()
            Texture_Update()
            If Selection_Size <> 512 Then
                Texture_Display()
            Else
                Texture_Display512()
            End If
            Rotate_Update()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub


    Private Sub AdjustSelection_RT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionRT.MouseEnter
        btn_AdjustSelectionRT.Image = My.Resources.AdjustmentButton_RT_Focus
    End Sub


    Private Sub AdjustSelection_RT_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionRT.MouseLeave
        btn_AdjustSelectionRT.Image = My.Resources.AdjustmentButton_RT
    End Sub

#End Region

End Class
