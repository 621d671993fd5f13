' Handles the form's selection-nudging buttons and its border and pattern style controls for a
' texture cut from a source image. Each click handler uses the shared Processing_Actions flag as a
' re-entry guard, changes either the selection position or a style field, and then runs a refresh
' chain that ends with Pattern_Update redrawing the tiled preview. Position moves save the old X
' and Y, shift SourceImage_Xpix or SourceImage_Ypix by one pixel or one selection block, wrapping
' at the image edges, and call SourceImage_AdjustPixels before any redraw. Border state
' (Border_Type, Border_Size, Border_Color, Border_Trans) feeds Border_Updater, which builds the
' Border_Frame bitmap that Border_Image lays over a picture. The mouse enter and leave handlers
' only swap button images or text colours for hover feedback.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "TEXTFORM: ADJUSTMENT BUTTONS"
    '*********************************************
    '       TEXTFORM CONTROLS
    '       ADJUST PIXEL CONTROLS
    '*********************************************
    Private Sub AdjustSelection_PixelUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUP.Click
        ' Processing_Actions acts as a busy flag shared by the click handlers. A click that
        ' arrives while another action holds it is ignored rather than queued, and the flag must
        ' be cleared on every path out of the block, or all guarded buttons stay dead.
        If Processing_Actions = False Then
            Processing_Actions = True
            ' The old position is saved before any change so that SourceImage_AdjustPixels and
            ' later code can compare the new coordinates against the previous ones.
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Moving up means a smaller Y. This handler decrements it with no bound check of its
            ' own and passes the result straight to SourceImage_AdjustPixels.
            SourceImage_Ypix -= 1
            SourceImage_AdjustPixels()

            ' The whole refresh chain runs only when SourceImage_Ychanged is True after
            ' SourceImage_AdjustPixels. A press that leaves the selection in place costs no
            ' redraw.
            If SourceImage_Ychanged = True Then
                SourceImage_DisplayCoords()
                Texture_Update()
                ' A Selection_Size of exactly 512 takes its own display routine. Every other size
                ' goes through Texture_Display.
                If Selection_Size <> 512 Then
                    Texture_Display()
                Else
                    Texture_Display512()
                End If
                ' The order is texture, rotation, style, then pattern. Pattern_Update comes last
                ' so the tiled preview is drawn from whatever Save_Style holds once the earlier
                ' updates have run.
                Rotate_Update()
                Style_Update()
                Pattern_Update()
            End If

            ' The busy flag is released only after the full redraw chain, so a click made during
            ' the redraw is dropped.
            Processing_Actions = False
        End If
    End Sub
    Private Sub AdjustSelection_UP_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUP.MouseEnter
        ' The hover handlers swap between a focus image and a normal image. They change nothing
        ' but the button's look and are not guarded by Processing_Actions.
        btn_AdjustSelectionUP.Image = My.Resources.AdjustmentButton_UP_Focus
    End Sub
    Private Sub AdjustSelection_UP_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionUP.MouseLeave
        btn_AdjustSelectionUP.Image = My.Resources.AdjustmentButton_UP
    End Sub
    Private Sub AdjustSelection_PixelDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionDN.Click
        ' Mirrors the one-pixel up handler with the opposite direction. It also refreshes only
        ' when SourceImage_Ychanged is set.
        If Processing_Actions = False Then
            Processing_Actions = True
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Moving down means a larger Y. The step is again unchecked here and left to
            ' SourceImage_AdjustPixels.
            SourceImage_Ypix += 1
            SourceImage_AdjustPixels()

            If SourceImage_Ychanged = True Then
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
        End If
    End Sub
    Private Sub AdjustSelection_DN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionDN.MouseEnter
        btn_AdjustSelectionDN.Image = My.Resources.AdjustmentButton_DN_Focus
    End Sub
    Private Sub AdjustSelection_DN_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionDN.MouseLeave
        btn_AdjustSelectionDN.Image = My.Resources.AdjustmentButton_DN
    End Sub
    Private Sub AdjustSelection_BlockLeft(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBL.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Stepping left from the top-left origin wraps to the last block, at (Wide - SizeX,
            ' High - SizeY), so left presses cycle through the image backwards.
            If SourceImage_Xpix = 0 And SourceImage_Ypix = 0 Then
                SourceImage_Xpix = SourceImage_Wide - Selection_SizeX
                SourceImage_Ypix = SourceImage_High - Selection_SizeY
            Else
                ' The selection moves one full block width. Example: Wide 256, SizeX 64, Xpix 128
                ' gives 64.
                SourceImage_Xpix -= Selection_SizeX
                ' The step counts as a row wrap only when X falls a whole block or more past the
                ' left edge. Example: Xpix 0, Ypix 64, SizeX 64 gives -64, which is below -63, so
                ' X becomes 192 and Y moves up one block to 0.
                If SourceImage_Xpix < 0 And SourceImage_Xpix < 0 - Selection_SizeX + 1 Then
                    SourceImage_Xpix = SourceImage_Wide - Selection_SizeX
                    SourceImage_Ypix -= Selection_SizeY
                ElseIf SourceImage_Xpix < 0 Then
                    SourceImage_Xpix = 0
                End If
            End If
            SourceImage_AdjustPixels()
            ' Block left and block right test SourceImage_Xchanged, unlike the vertical handlers,
            ' which test SourceImage_Ychanged.
            If SourceImage_Xchanged = True Then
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
        End If
    End Sub
    Private Sub AdjustSelection_BL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBL.MouseEnter
        btn_AdjustSelectionBL.Image = My.Resources.AdjustmentButton_BLOCK_Focus
    End Sub
    Private Sub AdjustSelection_BL_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBL.MouseLeave
        btn_AdjustSelectionBL.Image = My.Resources.AdjustmentButton_BLOCK
    End Sub
    Private Sub AdjustSelection_BlockRight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBR.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Select Case True runs only the first case whose condition holds. The four cases
            ' together cover every pairing of "X before or after its threshold" with "Y before or
            ' after its threshold".
            Select Case True
                ' The thresholds are one less than the last block start. Example: Wide 256, SizeX
                ' 64 gives 191, so Xpix 128 steps to 192.
                Case SourceImage_Xpix < SourceImage_Wide - Selection_SizeX - 1 And SourceImage_Ypix < SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix += Selection_SizeX
                ' At or past the X threshold, and not on the last block row, the selection returns
                ' to X 0 and drops one block. Example: Xpix 192, Ypix 0 becomes (0, 64) when SizeY
                ' is 64.
                Case SourceImage_Xpix >= SourceImage_Wide - Selection_SizeX - 1 And SourceImage_Ypix < SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix = 0
                    SourceImage_Ypix += Selection_SizeY
                ' On the last block row the selection still steps right while X is below its
                ' threshold.
                Case SourceImage_Xpix < SourceImage_Wide - Selection_SizeX - 1 And SourceImage_Ypix >= SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix += Selection_SizeX
                ' At or past both thresholds the selection wraps back to the origin (0, 0), so
                ' repeated right presses cycle through the whole image.
                Case SourceImage_Xpix >= SourceImage_Wide - Selection_SizeX - 1 And SourceImage_Ypix >= SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix = 0
                    SourceImage_Ypix = 0
            End Select
            SourceImage_AdjustPixels()
            ' Only a change in X triggers the redraw here, even when the wrap also moved Y.
            If SourceImage_Xchanged = True Then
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
        End If
    End Sub
    Private Sub AdjustSelection_BR_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBR.MouseEnter
        btn_AdjustSelectionBR.Image = My.Resources.AdjustmentButton_BLOCK_Focus
    End Sub
    Private Sub AdjustSelection_BR_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBR.MouseLeave
        btn_AdjustSelectionBR.Image = My.Resources.AdjustmentButton_BLOCK
    End Sub
    Private Sub AdjustSelection_BlockUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBU.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Block up walks the image column by column. From the origin it wraps to the last
            ' block at (Wide - SizeX, High - SizeY).
            If SourceImage_Xpix = 0 And SourceImage_Ypix = 0 Then
                SourceImage_Xpix = SourceImage_Wide - Selection_SizeX
                SourceImage_Ypix = SourceImage_High - Selection_SizeY
            Else
                ' The selection moves up one full block height. Example: High 256, SizeY 64, Ypix
                ' 128 gives 64.
                SourceImage_Ypix -= Selection_SizeY
                ' When Y goes a whole block or more above the top, the selection moves one block
                ' left and restarts at the bottom block row. Example: Xpix 64, Ypix 0 becomes (0,
                ' 192) with both sizes 64.
                If SourceImage_Ypix < 0 And SourceImage_Ypix < 0 - Selection_SizeY + 1 Then
                    SourceImage_Xpix -= Selection_SizeX
                    SourceImage_Ypix = SourceImage_High - Selection_SizeY
                ElseIf SourceImage_Ypix < 0 Then
                    SourceImage_Ypix = 0
                End If
            End If
            SourceImage_AdjustPixels()
            If SourceImage_Ychanged = True Then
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
        End If
    End Sub
    Private Sub AdjustSelection_BU_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBU.MouseEnter
        btn_AdjustSelectionBU.Image = My.Resources.AdjustmentButton_BLOCK_Focus
    End Sub
    Private Sub AdjustSelection_BU_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBU.MouseLeave
        btn_AdjustSelectionBU.Image = My.Resources.AdjustmentButton_BLOCK
    End Sub
    Private Sub AdjustSelection_BlockDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBD.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            SourceImage_Xprev = SourceImage_Xpix
            SourceImage_Yprev = SourceImage_Ypix
            ' Block down walks columns top to bottom, the reverse of block up. The cases are
            ' tested in order, so the corner case must stay ahead of the plain last-row case.
            Select Case True
                ' Below the threshold the selection moves down one block. Example: High 256, SizeY
                ' 64, threshold 191, Ypix 64 gives 128.
                Case SourceImage_Ypix < SourceImage_High - Selection_SizeY - 1
                    SourceImage_Ypix += Selection_SizeY
                ' Both coordinates must equal their thresholds exactly for this case. That
                ' position wraps to the origin (0, 0).
                Case SourceImage_Xpix = SourceImage_Wide - Selection_SizeX - 1 And SourceImage_Ypix = SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix = 0
                    SourceImage_Ypix = 0
                ' With Y exactly at its threshold and X anywhere else, the selection moves one
                ' block right and returns to the top. A Y above the threshold matches no case, so
                ' the position is left as it was before SourceImage_AdjustPixels runs.
                Case SourceImage_Ypix = SourceImage_High - Selection_SizeY - 1
                    SourceImage_Xpix += Selection_SizeX
                    SourceImage_Ypix = 0
            End Select
            SourceImage_AdjustPixels()
            ' As with the pixel moves, the redraw chain depends only on SourceImage_Ychanged.
            If SourceImage_Ychanged = True Then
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
        End If
    End Sub
    Private Sub AdjustSelection_BD_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBD.MouseEnter
        btn_AdjustSelectionBD.Image = My.Resources.AdjustmentButton_BLOCK_Focus
    End Sub
    Private Sub AdjustSelection_BD_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AdjustSelectionBD.MouseLeave
        btn_AdjustSelectionBD.Image = My.Resources.AdjustmentButton_BLOCK
    End Sub
    Private Sub btn_Navigate_Back(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_Navigate_Back_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_Navigate_Back_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_Navigate_Forward(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_Navigate_Forward_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_Navigate_Forward_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Rotate_Update()
    End Sub
    Private Sub btn_RotateLeft90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            ' Under Program_Type "STD" the click does nothing. Any other type changes
            ' Rotate_Degrees by a quarter turn, and no value is wrapped into a 0 to 360 range
            ' here.
            Select Case Program_Type
                Case "STD"
                Case Else
                    Rotate_Degrees -= 90
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_RotateLeft90_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_RotateRight90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Rotate_Degrees += 90
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_RotateRight90_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "TEXTFORM: STYLE CONTROLS"
    Private Sub Border_Defaults()
        ' Resets the border widgets to match the current trackbar and Border_Color. It does not
        ' touch Border_Type, which keeps whatever value it already had.
        lbl_BorderType.Text = "No Border"
        ' Border_Size is the pen width, twice the trackbar value. Example: a thickness of 4 gives
        ' an 8-pixel pen.
        Border_Size = trk_BorderThickness.Value * 2
        lbl_BorderThickness.Text = trk_BorderThickness.Value.ToString()
        pic_BorderColor.BackColor = Border_Color
        ' Red is the key colour that Border_Image later turns transparent, so any pixel of the
        ' frame left in Border_Trans shows the underlying image.
        Border_Trans = Color.Red
    End Sub
    Private Sub Border_Update()
        ' This variant sizes the frame from the current selection. Border_Updater does the same
        ' work for any size passed in.
        Dim B_Width As Integer = Selection_SizeX
        Dim B_High As Integer = Selection_SizeY
        Select Case True
            ' Type 0 fills the whole frame with the key colour, so once keyed out the frame adds
            ' nothing visible.
            Case Border_Type = 0
                Dim Border_Frame_Bmp As Bitmap = New Bitmap(B_Width, B_High)
                Dim NoBorder As Rectangle = New Rectangle(0, 0, B_Width, B_High)
                Dim NoBorder_Brush As SolidBrush = New SolidBrush(Border_Trans)
                Dim NoBorder_Graphic As Graphics = Graphics.FromImage(Border_Frame_Bmp)
                NoBorder_Graphic.FillRectangle(NoBorder_Brush, NoBorder)
                ' The old frame is disposed only after the new bitmap is fully built, then the
                ' field is replaced. Border types other than 0 and 1 leave Border_Frame as it was.
                If Border_Frame IsNot Nothing Then Border_Frame.Dispose()
                Border_Frame = Border_Frame_Bmp
                NoBorder_Graphic.Dispose()
                NoBorder_Brush.Dispose()
            ' Type 1 first fills the frame with the key colour and then strokes a solid outline in
            ' Border_Color over it.
            Case Border_Type = 1
                Dim Border_Line As Pen = New Pen(Border_Color, Border_Size)
                Border_Line.DashStyle = Drawing2D.DashStyle.Solid
                Dim Border_Frame_Bmp As Bitmap = New Bitmap(B_Width, B_High)
                Dim NoBorder As Rectangle = New Rectangle(0, 0, B_Width, B_High)
                Dim NoBorder_Brush As SolidBrush = New SolidBrush(Border_Trans)
                Dim Border_Graphic As Graphics = Graphics.FromImage(Border_Frame_Bmp)
                Border_Graphic.FillRectangle(NoBorder_Brush, NoBorder)
                ' GDI+ centres the pen on the rectangle's edge, and that rectangle runs to the
                ' bitmap's own width and height, so about half of the pen width falls outside the
                ' bitmap. With Border_Size 8, roughly 4 pixels show on each side.
                Border_Graphic.DrawRectangle(Border_Line, New Rectangle(0, 0, B_Width, B_High))
                If Border_Frame IsNot Nothing Then Border_Frame.Dispose()
                Border_Frame = Border_Frame_Bmp
                Border_Graphic.Dispose()
                NoBorder_Brush.Dispose()
                Border_Line.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Returns a new bitmap the size of image_in, with the border outline drawn over it.
    ''' Border_Frame is rebuilt at that size as a side effect, and the caller owns and must dispose
    ''' the result.
    ''' </summary>
    Public Function Border_Image(ByVal image_in As Bitmap) As Bitmap
        Dim B_image_width As Integer = image_in.Width
        Dim B_image_high As Integer = image_in.Height
        ' Border_Updater rebuilds Border_Frame at this image's size.
        Border_Updater(B_image_width, B_image_high)
        ' The frame is copied into its own bitmap so that MakeTransparent changes the copy and
        ' leaves Border_Frame itself untouched.
        Dim Center_Frame_Bmp As Bitmap = New Bitmap(B_image_width, B_image_high)
        Using Center_Frame_Graphic As Graphics = Graphics.FromImage(Center_Frame_Bmp)
            Center_Frame_Graphic.DrawImage(Border_Frame, 0, 0, B_image_width, B_image_high)
        End Using
        ' Every pixel in Border_Trans becomes fully transparent, leaving only the outline opaque.
        Center_Frame_Bmp.MakeTransparent(Border_Trans)

        Dim Border_Image_Bmp As Bitmap = New Bitmap(B_image_width, B_image_high)
        Using Border_Image_Graphic As Graphics = Graphics.FromImage(Border_Image_Bmp)
            ' The source image is drawn first and the keyed frame second, so the outline sits on
            ' top of the picture.
            Border_Image_Graphic.DrawImage(image_in, 0, 0, B_image_width, B_image_high)
            Border_Image_Graphic.DrawImage(Center_Frame_Bmp, 0, 0, B_image_width, B_image_high)
        End Using
        Border_Image = Border_Image_Bmp
        Center_Frame_Bmp.Dispose()
    End Function
    Public Sub Border_Updater(ByVal b_wide As Integer, ByVal b_high As Integer)
        ' The previous frame is disposed before the new one is built. Border_Frame must not be
        ' read by anything else between this call and its reassignment below.
        If Border_Frame IsNot Nothing Then Border_Frame.Dispose()
        Select Case True
            Case Border_Type = 0
                Dim Border_Frame_Bmp As Bitmap = New Bitmap(b_wide, b_high)
                Dim NoBorder As Rectangle = New Rectangle(0, 0, b_wide, b_high)
                Dim NoBorder_Brush As SolidBrush = New SolidBrush(Border_Trans)
                Dim NoBorder_Graphic As Graphics = Graphics.FromImage(Border_Frame_Bmp)
                NoBorder_Graphic.FillRectangle(NoBorder_Brush, NoBorder)
                Border_Frame = Border_Frame_Bmp
                NoBorder_Graphic.Dispose()
                NoBorder_Brush.Dispose()
            Case Border_Type = 1
                Dim Border_Line As Pen = New Pen(Border_Color, Border_Size)
                Border_Line.DashStyle = Drawing2D.DashStyle.Solid
                Dim Border_Frame_Bmp As Bitmap = New Bitmap(b_wide, b_high)
                Dim NoBorder As Rectangle = New Rectangle(0, 0, b_wide, b_high)
                Dim NoBorder_Brush As SolidBrush = New SolidBrush(Border_Trans)
                Dim Border_Graphic As Graphics = Graphics.FromImage(Border_Frame_Bmp)
                Border_Graphic.FillRectangle(NoBorder_Brush, NoBorder)
                Border_Graphic.DrawRectangle(Border_Line, New Rectangle(0, 0, b_wide, b_high))
                Border_Frame = Border_Frame_Bmp
                Border_Graphic.Dispose()
                NoBorder_Brush.Dispose()
                Border_Line.Dispose()
            ' Border types 2 and above get the same plain key-colour fill as type 0, so their
            ' frames add no visible border through Border_Image.
            Case Else
                Dim Border_Frame_Bmp As Bitmap = New Bitmap(b_wide, b_high)
                Dim NoBorder As Rectangle = New Rectangle(0, 0, b_wide, b_high)
                Dim NoBorder_Brush As SolidBrush = New SolidBrush(Border_Trans)
                Dim NoBorder_Graphic As Graphics = Graphics.FromImage(Border_Frame_Bmp)
                NoBorder_Graphic.FillRectangle(NoBorder_Brush, NoBorder)
                Border_Frame = Border_Frame_Bmp
                NoBorder_Graphic.Dispose()
                NoBorder_Brush.Dispose()
        End Select
    End Sub
    Private Sub Border_Applied()
        Select Case Border_Type
        End Select
    End Sub
    Private Sub BorderColor_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderColor.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            ' Nothing changes when the dialog is cancelled. The busy flag is still released at the
            ' end of the block.
            If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' If the chosen colour equals the red key, the key switches to white. Otherwise
                ' MakeTransparent in Border_Image would erase the red border it was meant to draw.
                If ColorDialog.Color <> Color.Red Then
                    Border_Trans = Color.Red
                    Border_ColorR = ColorDialog.Color.R
                    Border_ColorG = ColorDialog.Color.G
                    Border_ColorB = ColorDialog.Color.B
                    ' The colour is rebuilt from its R, G and B parts only, so Border_Color is
                    ' always fully opaque whatever alpha the dialog returned.
                    Border_Color = Color.FromArgb(Border_ColorR, Border_ColorG, Border_ColorB)
                    pic_BorderColor.BackColor = Border_Color
                Else
                    Border_Trans = Color.White
                    Border_ColorR = ColorDialog.Color.R
                    Border_ColorG = ColorDialog.Color.G
                    Border_ColorB = ColorDialog.Color.B
                    Border_Color = Color.FromArgb(Border_ColorR, Border_ColorG, Border_ColorB)
                    pic_BorderColor.BackColor = Border_Color
                End If
                ' The style and the pattern preview are rebuilt so the new colour shows at once.
                Style_Update()
                Pattern_Update()
            End If
            Processing_Actions = False
        End If
    End Sub
    Private Sub BorderColor_Change_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderColor.MouseEnter
        btn_BorderColor.ForeColor = Color.Red
    End Sub
    Private Sub BorderColor_Change_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderColor.MouseLeave
        btn_BorderColor.ForeColor = Color.Navy
    End Sub
    Private Sub Border_StyleChange()
    End Sub
    Private Sub BorderStyle_None(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderNone.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            ' Type 0 selects the key-colour-only frame, so no outline is drawn.
            Border_Type = 0
            lbl_BorderType.Text = "No Border"
            pic_BorderCurrent.Image = My.Resources.BorderButton_None
            Style_Update()
            Pattern_Update()
            Processing_Actions = False
        End If
    End Sub

    Private Sub BorderStyle_None_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderNone.MouseEnter
        btn_BorderNone.ForeColor = Color.Red
    End Sub

    Private Sub BorderStyle_None_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderNone.MouseLeave
        btn_BorderNone.ForeColor = Color.Black
    End Sub

    Private Sub BorderStyle_Tile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderTile.Click
        If Processing_Actions = False Then
            Processing_Actions = True
            ' Type 1 selects the solid outline frame drawn with Border_Color and Border_Size.
            Border_Type = 1
            lbl_BorderType.Text = "Tile Border"
            pic_BorderCurrent.Image = My.Resources.BorderButton_Tile
            Style_Update()
            Pattern_Update()
            Processing_Actions = False
        End If
    End Sub

    Private Sub BorderStyle_Tile_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderTile.MouseEnter
        btn_BorderTile.BackgroundImage = My.Resources.BorderButton_Tile_Focus
    End Sub

    Private Sub BorderStyle_Tile_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BorderTile.MouseLeave
        btn_BorderTile.BackgroundImage = My.Resources.BorderButton_Tile
    End Sub

    Private Sub btn_BorderVSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                ' Border types 2 to 7 can only be set when Program_Type is not "STD", and these
                ' handlers set only the type and its label. They do not refresh the style or
                ' pattern.
                Case Else
                    Border_Type = 2
                    lbl_BorderType.Text = "V-SPLIT"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderVSplit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_BorderHSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Border_Type = 3
                    lbl_BorderType.Text = "H-SPLIT"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderHSplit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_BorderDiamond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Border_Type = 4
                    lbl_BorderType.Text = "DIAMOND"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderDiamond_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_BorderMosaic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Border_Type = 5
                    lbl_BorderType.Text = "MOSAIC"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderMosaic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_BorderHalfRite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Border_Type = 6
                    lbl_BorderType.Text = "HALF-RIGHT"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderHalfRite_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btn_BorderHalfLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Processing_Actions = False Then
            Processing_Actions = True
            Select Case Program_Type
                Case "STD"
                Case Else
                    Border_Type = 7
                    lbl_BorderType.Text = "HALF-LEFT"
            End Select
            Processing_Actions = False
        End If
    End Sub
    Private Sub btn_BorderHalfLeft_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' The trackbar's ValueChanged fires this handler. Border_Size and the label are updated from
    ''' the trackbar after validation, and then the previews are redrawn.
    ''' </summary>
    Private Sub BorderSize_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trk_BorderThickness.ValueChanged
        ' Validation runs first and may lower trk_BorderThickness.Value. In WinForms that raises
        ' ValueChanged again, so this handler runs once more, nested, before the outer call
        ' finishes.
        BorderSize_Validate()
        Border_Size = trk_BorderThickness.Value * 2
        lbl_BorderThickness.Text = trk_BorderThickness.Value.ToString()
        Style_Update()
        Pattern_Update()
    End Sub
    ''' <summary>
    ''' Caps the border thickness at one eighth of the shorter selection side. Int floors the
    ''' quotient.
    ''' </summary>
    Private Sub BorderSize_Validate()
        Select Case True
            Case Selection_SizeX = Selection_SizeY
                ' Example: a 64 by 64 selection allows at most Int(64 / 8) = 8. A trackbar value
                ' of 10 is pulled back to 8.
                If trk_BorderThickness.Value > Int(Selection_SizeX / 8) Then
                    trk_BorderThickness.Value = Int(Selection_SizeX / 8)
                End If
            ' Square and tall selections both use the width, since the width is then the shorter
            ' or equal side.
            Case Selection_SizeX < Selection_SizeY
                If trk_BorderThickness.Value > Int(Selection_SizeX / 8) Then
                    trk_BorderThickness.Value = Int(Selection_SizeX / 8)
                End If
            ' Wide selections use the height instead. Example: 128 by 40 allows at most Int(40 /
            ' 8) = 5.
            Case Selection_SizeX > Selection_SizeY
                If trk_BorderThickness.Value > Int(Selection_SizeY / 8) Then
                    trk_BorderThickness.Value = Int(Selection_SizeY / 8)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Tiles Save_Style across a 512-pixel grid inside PatternImage and shows the result in
    ''' pic_PatternView.
    ''' </summary>
    Private Sub Pattern_Update()
        ' The number of whole tiles that fit is floored. Example: a width of 96 gives Int(512 /
        ' 96) = 5 tiles, covering 480 pixels, and the remaining 32 columns are not redrawn. A
        ' style wider than 512 gives 0 tiles and draws nothing.
        Dim PatternX As Integer = Int(512 / Save_Style.Width)
        Dim PatternY As Integer = Int(512 / Save_Style.Height)
        Dim PatternArea As Rectangle = New Rectangle(0, 0, Save_Style.Width, Save_Style.Height)
        Dim Stylearea As Rectangle
        ' PatternImage is drawn into in place, so tiles overwrite the earlier content only where
        ' they land.
        Dim GPattern As Graphics = Graphics.FromImage(PatternImage)
        For x As Integer = 0 To PatternX - 1
            For y As Integer = 0 To PatternY - 1
                ' Each destination cell starts at whole multiples of the style size. The source
                ' rectangle is always the full style image, so no scaling occurs.
                Stylearea = New Rectangle(x * Save_Style.Width, y * Save_Style.Height, Save_Style.Width, Save_Style.Height)
                GPattern.DrawImage(Save_Style, Stylearea, PatternArea, GraphicsUnit.Pixel)
            Next
        Next
        GPattern.Dispose()
        ' The same PatternImage object is reassigned to the picture box after drawing, so the box
        ' displays the updated bitmap.
        pic_PatternView.Image = PatternImage
    End Sub
    Private Sub Pattern_Repeated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternRepeated.Click
        ' Mode "R" marks the plain repeated pattern. Its text is kept in Pattern_Text and shown in
        ' the label.
        Pattern_Mode = "R"
        Pattern_Text = "Repeated Texture"
        pic_PatternCurrent.Image = My.Resources.PatternButton_Repeat
        lbl_PatternMode.Text = Pattern_Text
        ' Repeated mode allows only style 1. Any other current style is switched back to 1, and
        ' Style1_Selected runs, before the style is rebuilt.
        If Style_Current <> 1 Then
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_Repeated_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternRepeated.MouseEnter
        btn_PatternRepeated.ForeColor = Color.Red
        ' The text button and its picture share one hover look: red text plus the focus image,
        ' whichever of the two the pointer enters.
        pic_PatternRepeated.Image = My.Resources.PatternButton_Repeat_Focus
    End Sub
    Private Sub Pattern_Repeated_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternRepeated.MouseLeave
        btn_PatternRepeated.ForeColor = Color.Navy
        pic_PatternRepeated.Image = My.Resources.PatternButton_Repeat
    End Sub
    ''' <summary>
    ''' The picture beside the button repeats the button's click logic exactly, so both controls
    ''' select the repeated mode.
    ''' </summary>
    Private Sub Pattern_RepeatedPic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternRepeated.Click
        Pattern_Mode = "R"
        Pattern_Text = "Repeated Texture"
        pic_PatternCurrent.Image = My.Resources.PatternButton_Repeat
        lbl_PatternMode.Text = Pattern_Text
        If Style_Current <> 1 Then
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_RepeatedPic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternRepeated.MouseEnter
        pic_PatternRepeated.Image = My.Resources.PatternButton_Repeat_Focus
        btn_PatternRepeated.ForeColor = Color.Red
    End Sub
    Private Sub Pattern_RepeatedPic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternRepeated.MouseLeave
        pic_PatternRepeated.Image = My.Resources.PatternButton_Repeat
        btn_PatternRepeated.ForeColor = Color.Navy
    End Sub
    Private Sub Pattern_VSeam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternVerticalSeam.Click
        ' Mode "V" is the vertical seamless pattern.
        Pattern_Mode = "V"
        Pattern_Text = "Vertical Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_V_Seam
        lbl_PatternMode.Text = Pattern_Text
        ' The seamless modes accept styles 1 and 2. Only a style above 2 is forced back to style
        ' 1.
        If Style_Current > 2 Then
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_VSeam_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternVerticalSeam.MouseEnter
        btn_PatternVerticalSeam.ForeColor = Color.Red
        pic_PatternVerticalSeam.Image = My.Resources.PatternButton_V_Seam_Focus
    End Sub
    Private Sub Pattern_VSeam_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternVerticalSeam.MouseLeave
        btn_PatternVerticalSeam.ForeColor = Color.Navy
        pic_PatternVerticalSeam.Image = My.Resources.PatternButton_V_Seam
    End Sub
    ''' <summary>
    ''' The picture's click repeats the vertical-seam button's logic, so any change to one must be
    ''' made to both.
    ''' </summary>
    Private Sub Pattern_VSeamPic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternVerticalSeam.Click
        Pattern_Mode = "V"
        Pattern_Text = "Vertical Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_V_Seam
        lbl_PatternMode.Text = Pattern_Text
        If Style_Current > 2 Then
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_VSeamPic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternVerticalSeam.MouseEnter
        pic_PatternVerticalSeam.Image = My.Resources.PatternButton_V_Seam_Focus
        btn_PatternVerticalSeam.ForeColor = Color.Red
    End Sub
    Private Sub Pattern_VSeamPic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternVerticalSeam.MouseLeave
        pic_PatternVerticalSeam.Image = My.Resources.PatternButton_V_Seam
        btn_PatternVerticalSeam.ForeColor = Color.Navy
    End Sub
    Private Sub Pattern_HSeam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternHorizontalSeam.Click
        ' Mode "H" is the horizontal seamless pattern. It uses the same style limit as the
        ' vertical mode.
        Pattern_Mode = "H"
        Pattern_Text = "Horizontal Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_H_Seam
        lbl_PatternMode.Text = Pattern_Text
        ' As in the vertical mode, styles 1 and 2 are kept, and anything higher resets to style 1
        ' through Style1_Selected.
        If Style_Current > 2 Then
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_HSeam_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternHorizontalSeam.MouseEnter
        ' The hover look is the same as for the other pattern buttons: red text plus the focus
        ' image in the matching picture box.
        btn_PatternHorizontalSeam.ForeColor = Color.Red
        pic_PatternHorizontalSeam.Image = My.Resources.PatternButton_H_Seam_Focus
    End Sub
#End Region

End Class
