' Code-behind for the pattern and style pickers plus the program information texts. Clicking a
' pattern control sets Pattern_Mode, and clicking a style picture sets Style_Current. Either path
' then calls Style_Update, which rebuilds the four Save_Style images and their thumbnails from
' Texture_Adjusted, and then Pattern_Update. Style_Save writes the image for Style_Current to a
' file. The shared Processing_Actions flag stops a second click from starting while one is being
' handled. The TaME_Update_* routines only compose strings into shared program fields and the
' window title.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Pattern Buttons  -----------------------------------------------------------
    Private Sub Pattern_HSeam_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternHorizontalSeam.MouseLeave
        ' Leaving the button restores the same normal look as leaving the picture, so the button
        ' and its picture always reset together.
        btn_PatternHorizontalSeam.ForeColor = Color.Navy
        pic_PatternHorizontalSeam.Image = My.Resources.PatternButton_H_Seam
    End Sub
    ''' <summary>
    ''' Clicking the horizontal seam picture switches to horizontal mode. Style_Update runs before
    ''' Pattern_Update, so the style images and Save_Style already match the new mode when
    ''' Pattern_Update runs.
    ''' </summary>
    Private Sub Pattern_HSeamPic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternHorizontalSeam.Click
        Pattern_Mode = "H"
        Pattern_Text = "Horizontal Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_H_Seam
        lbl_PatternMode.Text = Pattern_Text
        ' Style has to be 1 or 2 if Pattern is not Mirrored
        If Style_Current > 2 Then
            ' Horizontal mode fills only slots 1 and 2. For example, a Style_Current of 4 left
            ' over from mirrored mode drops to 1, and Style1_Selected repaints the panels so the
            ' highlight matches.
            Style_Current = 1
            Style1_Selected()
        End If
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_HSeamPic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternHorizontalSeam.MouseEnter
        ' Hovering the picture also turns the paired button text red, so both controls react as
        ' one.
        btn_PatternHorizontalSeam.ForeColor = Color.Red
        pic_PatternHorizontalSeam.Image = My.Resources.PatternButton_H_Seam_Focus
    End Sub
    Private Sub Pattern_HSeamPic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternHorizontalSeam.MouseLeave
        btn_PatternHorizontalSeam.ForeColor = Color.Navy
        pic_PatternHorizontalSeam.Image = My.Resources.PatternButton_H_Seam
    End Sub

    ''' <summary>
    ''' Mirrored mode fills all four style slots, so unlike the horizontal handler this one keeps
    ''' whatever Style_Current is already selected.
    ''' </summary>
    Private Sub Pattern_Mirrored(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternMirrored.Click
        Pattern_Mode = "M"
        Pattern_Text = "Mirrored Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_Mirror
        lbl_PatternMode.Text = Pattern_Text
        Style_Update()
        Pattern_Update()
    End Sub
    ''' <summary>
    ''' The hover colours and focus image match the picture handlers below, so the button and the
    ''' picture highlight together.
    ''' </summary>
    Private Sub Pattern_Mirrored_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternMirrored.MouseEnter
        btn_PatternMirrored.ForeColor = Color.Red
        pic_PatternMirrored.Image = My.Resources.PatternButton_Mirror_Focus
    End Sub
    Private Sub Pattern_Mirrored_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PatternMirrored.MouseLeave
        btn_PatternMirrored.ForeColor = Color.Navy
        pic_PatternMirrored.Image = My.Resources.PatternButton_Mirror
    End Sub

    ''' <summary>
    ''' Does the same work as the mirrored button, so the picture and the button are
    ''' interchangeable.
    ''' </summary>
    Private Sub Pattern_MirroredPic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternMirrored.Click
        Pattern_Mode = "M"
        Pattern_Text = "Mirrored Seamless"
        pic_PatternCurrent.Image = My.Resources.PatternButton_Mirror
        lbl_PatternMode.Text = Pattern_Text
        Style_Update()
        Pattern_Update()
    End Sub
    Private Sub Pattern_MirroredPic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternMirrored.MouseEnter
        btn_PatternMirrored.ForeColor = Color.Red
        pic_PatternMirrored.Image = My.Resources.PatternButton_Mirror_Focus
    End Sub
    Private Sub Pattern_MirroredPic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_PatternMirrored.MouseLeave
        btn_PatternMirrored.ForeColor = Color.Navy
        pic_PatternMirrored.Image = My.Resources.PatternButton_Mirror
    End Sub

    'Style Buttons  -----------------------------------------------------------
    Private Sub Style_Defaults()
        ' Is loaded every time the program is run
        ' DEFAULT is Style 1
        Style_Current = 1
        ' Gives the same look as Style1_Selected: the active panel gets a 3D border and its label,
        ' and every other panel is flat and shows its "not" label.
        pnl_Style1.BorderStyle = BorderStyle.Fixed3D
        lbl_Style1.BorderStyle = BorderStyle.FixedSingle
        lbl_Style1not.Visible = False
        lbl_Style1.Visible = True
        pnl_Style2.BorderStyle = BorderStyle.FixedSingle
        lbl_Style2.BorderStyle = BorderStyle.None
        lbl_Style2not.Visible = True
        lbl_Style2.Visible = False
        pnl_Style3.BorderStyle = BorderStyle.FixedSingle
        lbl_Style3.BorderStyle = BorderStyle.None
        lbl_Style3not.Visible = True
        lbl_Style3.Visible = False
        pnl_Style4.BorderStyle = BorderStyle.FixedSingle
        lbl_Style4.BorderStyle = BorderStyle.None
        lbl_Style4not.Visible = True
        lbl_Style4.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds all four style images for the current Pattern_Mode, in this order: build, demo
    ''' overlay, border, thumbnail, display, and finally pick Save_Style. Each step works on the
    ''' previous step's result, so the order fixes whether the overlay ends up inside the border.
    ''' </summary>
    Private Sub Style_Update()
        'Stretch large textures, center small ones
        If (Texture_Adjusted.Height >= 64) Or (Texture_Adjusted.Width >= 64) Then
            ' Either side reaching 64 is enough. An 80 x 32 texture is stretched, while a 40 x 40
            ' texture is shown centered at its own size.
            pic_Style1.SizeMode = PictureBoxSizeMode.StretchImage
            pic_Style2.SizeMode = PictureBoxSizeMode.StretchImage
            pic_Style3.SizeMode = PictureBoxSizeMode.StretchImage
            pic_Style4.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            pic_Style1.SizeMode = PictureBoxSizeMode.CenterImage
            pic_Style2.SizeMode = PictureBoxSizeMode.CenterImage
            pic_Style3.SizeMode = PictureBoxSizeMode.CenterImage
            pic_Style4.SizeMode = PictureBoxSizeMode.CenterImage
        End If

        ' Select Case True takes the first case that matches. Any Pattern_Mode other than "M", "H"
        ' or "V" falls through to the single-image branch.
        Select Case True
            Case (Pattern_Mode = "M")
                ' The three rolled variants are all made from the mirrored Style1 before any
                ' overlay or border is added. This way each of the four images gets its own
                ' overlay and border exactly once.
                Save_Style1 = Mirror_Image(Texture_Adjusted)
                Save_Style2 = VRoll_Image(Save_Style1)
                Save_Style3 = HRoll_Image(Save_Style1)
                Save_Style4 = DRoll_Image(Save_Style1)
                'Demo Mode Overlay
                If Program_Mode = "DEMO" Then
                    Save_Style1 = TaME_Demo_Overlay(Save_Style1)
                    Save_Style2 = TaME_Demo_Overlay(Save_Style2)
                    Save_Style3 = TaME_Demo_Overlay(Save_Style3)
                    Save_Style4 = TaME_Demo_Overlay(Save_Style4)
                End If
                'Border adjusted Save images and Thumbnails
                Save_Style1 = Border_Image(Save_Style1)
                Save_Style2 = Border_Image(Save_Style2)
                Save_Style3 = Border_Image(Save_Style3)
                Save_Style4 = Border_Image(Save_Style4)
                ' In mirrored mode the thumbnails are the same Bitmap objects as the bordered save
                ' images; no separate thumbnail is made.
                Thumb_Style1 = Save_Style1
                Thumb_Style2 = Save_Style2
                Thumb_Style3 = Save_Style3
                Thumb_Style4 = Save_Style4
                'Set the image backgrounds
                pic_Style1.Image = Thumb_Style1
                pic_Style2.Image = Thumb_Style2
                pic_Style3.Image = Thumb_Style3
                pic_Style4.Image = Thumb_Style4
                'Update Texture Size Label
                lbl_SaveSize.Text = Save_Style1.Width.ToString & " x " & Save_Style1.Height.ToString
            Case (Pattern_Mode = "H")
                ' Both horizontal variants are built straight from Texture_Adjusted. Slots 3 and 4
                ' get the not-available resource image, which skips the overlay and border steps.
                Save_Style1 = HSeam_Image(Texture_Adjusted)
                Save_Style2 = HSeam_Inverted_Image(Texture_Adjusted)
                Save_Style3 = My.Resources.Style_NA
                Save_Style4 = My.Resources.Style_NA
                'Demo Mode Overlay
                If Program_Mode = "DEMO" Then
                    Save_Style1 = TaME_Demo_Overlay(Save_Style1)
                    Save_Style2 = TaME_Demo_Overlay(Save_Style2)
                End If
                'Border images
                Save_Style1 = Border_Image(Save_Style1)
                Save_Style2 = Border_Image(Save_Style2)
                'Thumbnails
                Thumb_Style1 = Style_H_Thumb(Save_Style1)
                Thumb_Style2 = Style_H_Thumb(Save_Style2)
                Thumb_Style3 = Save_Style3 'Save_Style3 has typeNOTDEFINED
                Thumb_Style4 = Save_Style4 'Save_Style4 has typeNOTDEFINED
                'Set the image backgrounds
                pic_Style1.Image = Thumb_Style1
                pic_Style2.Image = Thumb_Style2
                pic_Style3.Image = Thumb_Style3
                pic_Style4.Image = Thumb_Style4
                'Update Texture Size Label
                lbl_SaveSize.Text = Save_Style1.Width.ToString & " x " & Save_Style1.Height.ToString
            Case (Pattern_Mode = "V")
                ' This branch is the vertical counterpart of the horizontal one: the same two
                ' variants, with slots 3 and 4 marked not available.
                Save_Style1 = VSeam_Image(Texture_Adjusted)
                Save_Style2 = VSeam_Inverted_Image(Texture_Adjusted)
                Save_Style3 = My.Resources.Style_NA
                Save_Style4 = My.Resources.Style_NA
                'Demo Mode Overlay
                If Program_Mode = "DEMO" Then
                    Save_Style1 = TaME_Demo_Overlay(Save_Style1)
                    Save_Style2 = TaME_Demo_Overlay(Save_Style2)
                End If
                'Border images
                Save_Style1 = Border_Image(Save_Style1)
                Save_Style2 = Border_Image(Save_Style2)
                'Thumbnails
                Thumb_Style1 = Style_V_Thumb(Save_Style1)
                Thumb_Style2 = Style_V_Thumb(Save_Style2)
                Thumb_Style3 = Save_Style3 'Save_Style3 has typeNOTDEFINED
                Thumb_Style4 = Save_Style4 'Save_Style4 has typeNOTDEFINED
                'Set the image backgrounds
                pic_Style1.Image = Thumb_Style1
                pic_Style2.Image = Thumb_Style2
                pic_Style3.Image = Thumb_Style3
                pic_Style4.Image = Thumb_Style4
                'Update Texture Size Label
                lbl_SaveSize.Text = Save_Style1.Width.ToString & " x " & Save_Style1.Height.ToString
            Case Else
                'Assumes "R" as default condition
                'Save an image.  For R Mode there is only one style available, but for
                'consistency with other Wrangler programs, Save_Style1 will be the ONLY image
                Save_Style1 = Texture_Adjusted
                ' Slots 2 to 4 hold the not-available image. The Style2 to Style4 click handlers
                ' refuse selection in this mode, so those slots are never chosen.
                Save_Style2 = My.Resources.Style_NA
                Save_Style3 = My.Resources.Style_NA
                Save_Style4 = My.Resources.Style_NA
                'Demo Mode Overlay
                If Program_Mode = "DEMO" Then Save_Style1 = TaME_Demo_Overlay(Save_Style1)
                'Set the Save Style1 for the eventually save image
                Save_Style1 = Border_Image(Save_Style1)
                'Save setup = Generate Thumbnails
                Thumb_Style1 = Save_Style1
                Thumb_Style2 = Save_Style2    'Save_Style2 has type NOTDEFINED
                Thumb_Style3 = Save_Style3    'Save_Style3 has typeNOTDEFINED
                Thumb_Style4 = Save_Style4    'Save_Style4 has typeNOTDEFINED
                'Set the image backgrounds
                pic_Style1.Image = Thumb_Style1
                pic_Style2.Image = Thumb_Style2
                pic_Style3.Image = Thumb_Style3
                pic_Style4.Image = Thumb_Style4
                'Update Texture Size Label
                lbl_SaveSize.Text = Save_Style1.Width.ToString & " x " & Save_Style1.Height.ToString
        End Select

        'Prepare Save image for SAVE --- fills in the correct Save_Style
        ' but the image may not be any one of the four but be from initial assignments
        Select Case True
            ' A value of Style_Current outside 1 to 4 falls back to Style1. A slot holding the
            ' not-available image would be passed on as it is.
            Case (Style_Current = 1)
                Save_Style = Save_Style1
            Case (Style_Current = 2)
                Save_Style = Save_Style2
            Case (Style_Current = 3)
                Save_Style = Save_Style3
            Case (Style_Current = 4)
                Save_Style = Save_Style4
            Case Else
                Save_Style = Save_Style1
        End Select
    End Sub

    ''' <summary>
    ''' Writes the image for the selected style to a user-chosen file. In DEMO mode nothing is
    ''' written at all; the handler only sets and clears the busy flag.
    ''' </summary>
    Private Sub Style_Save(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click, mnu_FILE_SAVE.Click
        ' A click that arrives while another action holds Processing_Actions is dropped, not
        ' queued.
        If Processing_Actions Then Exit Sub

        'Stop anything else from happening
        Processing_Actions = True

        'SAVE functions are disabled in the DEMO version
        If Not Program_Mode = "DEMO" Then
            'The image of the chosen style
            Dim Save_Image As Image
            'Prepare Save image for SAVE --- fills in the correct Save_Style
            Select Case True
                ' The image is picked again from Style_Current here, with the same fallback to
                ' Style1 that Style_Update uses for Save_Style.
                Case (Style_Current = 1)
                    Save_Image = Save_Style1
                Case (Style_Current = 2)
                    Save_Image = Save_Style2
                Case (Style_Current = 3)
                    Save_Image = Save_Style3
                Case (Style_Current = 4)
                    Save_Image = Save_Style4
                Case Else
                    Save_Image = Save_Style1
            End Select

            ' The dialog starts in the folder used last. The ShowDialog result is not checked; the
            ' handler relies on FileName being empty after a cancel.
            Dim SaveDialog As New SaveFileDialog
            SaveDialog.InitialDirectory = OpenSave_Path
            SaveDialog.Filter = "PNG Image|*.png|JPEG Image|*.jpg|Bitmap Image|*.bmp|GIF Image|*.gif|TIF|*.tif"
            SaveDialog.Title = "SAVE Your Extracted Texture"
            SaveDialog.ShowDialog()
            ' Cancelling the dialog leaves the file name empty, so nothing is written and the
            ' stored folder stays as it was.
            If Not SaveDialog.FileName = "" Then
                ' The folder is stored before writing, so the next open or save dialog starts
                ' where this file went.
                OpenSave_Path = Path.GetDirectoryName(SaveDialog.FileName)
                Dim strm As Stream = SaveDialog.OpenFile()
                ' FilterIndex is 1-based and follows the order of the filter string. The format
                ' comes from the chosen filter, not from the typed extension: picking "Bitmap
                ' Image" (3) writes BMP data even to a name ending in .png.
                Select Case SaveDialog.FilterIndex
                    Case 1
                        Save_Image.Save(strm, System.Drawing.Imaging.ImageFormat.Png)
                    Case 2
                        Save_Image.Save(strm, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Case 3
                        Save_Image.Save(strm, System.Drawing.Imaging.ImageFormat.Bmp)
                    Case 4
                        Save_Image.Save(strm, System.Drawing.Imaging.ImageFormat.Gif)
                    Case 5
                        Save_Image.Save(strm, System.Drawing.Imaging.ImageFormat.Tiff)
                End Select
                ' The stream is closed after the single Save call so the file handle is released
                ' before the busy flag is cleared.
                strm.Close()
            End If
        End If

        'Allow a new action
        Processing_Actions = False
    End Sub
    Private Sub Style_Save_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.MouseEnter
        btn_Save.ForeColor = Color.Red
    End Sub
    Private Sub Style_Save_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.MouseLeave
        btn_Save.ForeColor = Color.Navy
    End Sub

    ''' <summary>
    ''' Slot 1 is filled in every pattern mode, so this handler, unlike the ones for styles 2 to 4,
    ''' selects style 1 without checking the mode.
    ''' </summary>
    Private Sub Style1_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Style1.Click
        If Processing_Actions Then Exit Sub
        'Stop anything else from happening
        Processing_Actions = True
        Style_Current = 1
        Style1_Selected()
        Style_Update()
        Pattern_Update()
        Processing_Actions = False
    End Sub
    ''' <summary>
    ''' Exactly one panel is marked as active: panel 1 gets the 3D border and its label, and panels
    ''' 2 to 4 show their "not" labels.
    ''' </summary>
    Private Sub Style1_Selected()
        'Set the defaults
        pnl_Style1.BorderStyle = BorderStyle.Fixed3D
        lbl_Style1.BorderStyle = BorderStyle.FixedSingle
        lbl_Style1not.Visible = False
        lbl_Style1.Visible = True
        pnl_Style2.BorderStyle = BorderStyle.FixedSingle
        lbl_Style2.BorderStyle = BorderStyle.None
        lbl_Style2not.Visible = True
        lbl_Style2.Visible = False
        pnl_Style3.BorderStyle = BorderStyle.FixedSingle
        lbl_Style3.BorderStyle = BorderStyle.None
        lbl_Style3not.Visible = True
        lbl_Style3.Visible = False
        pnl_Style4.BorderStyle = BorderStyle.FixedSingle
        lbl_Style4.BorderStyle = BorderStyle.None
        lbl_Style4not.Visible = True
        lbl_Style4.Visible = False
    End Sub

    ''' <summary>
    ''' Style 2 exists in every mode except "R". In "R" the click is ignored, though it still sets
    ''' and clears the busy flag.
    ''' </summary>
    Private Sub Style2_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Style2.Click
        If Processing_Actions Then Exit Sub
        'Stop anything else from happening
        Processing_Actions = True
        If Not Pattern_Mode = "R" Then
            Style_Current = 2
            Style2_Selected()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub
    ''' <summary>
    ''' This has the same layout as Style1_Selected, with panel 2 marked as the active one.
    ''' </summary>
    Private Sub Style2_Selected()
        'Set the defaults
        pnl_Style1.BorderStyle = BorderStyle.FixedSingle
        lbl_Style1.BorderStyle = BorderStyle.None
        lbl_Style1not.Visible = True
        lbl_Style1.Visible = False
        pnl_Style2.BorderStyle = BorderStyle.Fixed3D
        lbl_Style2.BorderStyle = BorderStyle.FixedSingle
        lbl_Style2not.Visible = False
        lbl_Style2.Visible = True
        pnl_Style3.BorderStyle = BorderStyle.FixedSingle
        lbl_Style3.BorderStyle = BorderStyle.None
        lbl_Style3not.Visible = True
        lbl_Style3.Visible = False
        pnl_Style4.BorderStyle = BorderStyle.FixedSingle
        lbl_Style4.BorderStyle = BorderStyle.None
        lbl_Style4not.Visible = True
        lbl_Style4.Visible = False
    End Sub

    ''' <summary>
    ''' Only mirrored mode produces a third style, so in any other mode the click changes nothing.
    ''' </summary>
    Private Sub Style3_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Style3.Click
        If Processing_Actions Then Exit Sub
        'Stop anything else from happening
        Processing_Actions = True
        If Pattern_Mode = "M" Then
            Style_Current = 3
            Style3_Selected()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub
    ''' <summary>
    ''' Panel 3 gets the active border and label, and the other three are reset to the inactive
    ''' look.
    ''' </summary>
    Private Sub Style3_Selected()
        'Set the defaults
        pnl_Style1.BorderStyle = BorderStyle.FixedSingle
        lbl_Style1.BorderStyle = BorderStyle.None
        lbl_Style1not.Visible = True
        lbl_Style1.Visible = False
        pnl_Style2.BorderStyle = BorderStyle.FixedSingle
        lbl_Style2.BorderStyle = BorderStyle.None
        lbl_Style2not.Visible = True
        lbl_Style2.Visible = False
        pnl_Style3.BorderStyle = BorderStyle.Fixed3D
        lbl_Style3.BorderStyle = BorderStyle.FixedSingle
        lbl_Style3not.Visible = False
        lbl_Style3.Visible = True
        pnl_Style4.BorderStyle = BorderStyle.FixedSingle
        lbl_Style4.BorderStyle = BorderStyle.None
        lbl_Style4not.Visible = True
        lbl_Style4.Visible = False
    End Sub

    ''' <summary>
    ''' Style 4 exists only in mirrored mode. Elsewhere the click is ignored.
    ''' </summary>
    Private Sub Style4_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Style4.Click
        If Processing_Actions Then Exit Sub
        'Stop anything else from happening
        Processing_Actions = True
        If Pattern_Mode = "M" Then
            Style_Current = 4
            Style4_Selected()
            Style_Update()
            Pattern_Update()
        End If
        Processing_Actions = False
    End Sub
    ''' <summary>
    ''' Panel 4 gets the active border and label, and the other three are reset to the inactive
    ''' look.
    ''' </summary>
    Private Sub Style4_Selected()
        'Set the defaults
        pnl_Style1.BorderStyle = BorderStyle.FixedSingle
        lbl_Style1.BorderStyle = BorderStyle.None
        lbl_Style1not.Visible = True
        lbl_Style1.Visible = False
        pnl_Style2.BorderStyle = BorderStyle.FixedSingle
        lbl_Style2.BorderStyle = BorderStyle.None
        lbl_Style2not.Visible = True
        lbl_Style2.Visible = False
        pnl_Style3.BorderStyle = BorderStyle.FixedSingle
        lbl_Style3.BorderStyle = BorderStyle.None
        lbl_Style3not.Visible = True
        lbl_Style3.Visible = False
        pnl_Style4.BorderStyle = BorderStyle.Fixed3D
        lbl_Style4.BorderStyle = BorderStyle.FixedSingle
        lbl_Style4not.Visible = False
        lbl_Style4.Visible = True
    End Sub

    ''' <summary>
    ''' Returns a copy twice as tall, with the input pasted into the middle band. The rows above and
    ''' below keep the new Bitmap's default pixels, which are transparent for the default pixel
    ''' format.
    ''' </summary>
    Public Function Style_H_Thumb(ByVal style_in As Bitmap) As Bitmap
        Dim style_width As Integer = style_in.Width
        Dim style_height As Integer = style_in.Height
        Dim style_out As New Bitmap(style_width, style_height * 2)
        ' Out height divided by 4 equals half the input height. For example, a 100-row input gives
        ' a 200-row output with rows 50 to 149 filled. For an odd 101 rows the offset is 50, which
        ' leaves one extra empty row at the bottom.
        Dim style_in_height_centered As Integer = CInt(Int(style_out.Height / 4))
        For x As Integer = 0 To (style_width - 1) Step 1
            For y As Integer = 0 To (style_height - 1) Step 1
                ' Pixels are copied one at a time with GetPixel and SetPixel, so the cost grows
                ' with the image area.
                style_out.SetPixel(x, (style_in_height_centered + y), style_in.GetPixel(x, y))
            Next
        Next
        Return style_out
    End Function

    ''' <summary>
    ''' This is the sideways version of Style_H_Thumb: the output is twice as wide, and the input is
    ''' pasted starting at a quarter of the output width. For example, 100 columns land in columns
    ''' 50 to 149 of 200.
    ''' </summary>
    Public Function Style_V_Thumb(ByVal style_in As Bitmap) As Bitmap
        Dim style_width As Integer = style_in.Width
        Dim style_height As Integer = style_in.Height
        Dim style_out As New Bitmap(style_width * 2, style_height)
        Dim style_in_width_centered As Integer = CInt(Int(style_out.Width / 4))
        For x As Integer = 0 To (style_width - 1) Step 1
            For y As Integer = 0 To (style_height - 1) Step 1
                style_out.SetPixel((style_in_width_centered + x), y, style_in.GetPixel(x, y))
            Next
        Next
        Return style_out
    End Function

    ''' <summary>
    ''' Builds Program_Category from Program_Type and Program_Mode, then composes Program_Long from
    ''' short name, title, version and category, and shows it as the window title.
    ''' </summary>
    Public Sub TaME_Update_Category()
        'Program_Version is a Global Variable
        Program_Category = "Standard" 'Temp var established on declaration as blank
        'A PROP release is always the Professional type
        If Program_Mode = "PROP" Then Program_Type = "PRO"
        Select Case Program_Type
            Case "STD"
                Program_Category = "Standard"
                ' Only the standard type is marked DEMO. For example, "STD" with mode "DEMO" gives
                ' "Standard DEMO", while "PRO" with "DEMO" gives plain "Professional".
                If Program_Mode = "DEMO" Then Program_Category &= " DEMO"
            Case "PRO"
                Program_Category = "Professional"
            ' Any unrecognised Program_Type keeps the "Standard" value set above.
            Case Else
                'Keeps the STD Standard category
        End Select
        ' The result is laid out as short name, " - ", title, ":  v", version, a space and the
        ' category.
        Program_Long = Program_Short & " - " & Program_Title & ":  v" & Program_Version & " " & Program_Category
        ' ADJUST TITLE BELOW __________________________________
        Me.Text = Program_Long
    End Sub

    ''' <summary>
    ''' Fills Program_License with the notice text for the current Program_Mode. The heading line is
    ''' followed by a blank line, and each further line is separated by CRLF.
    ''' </summary>
    Public Sub TaME_Update_Licensing()
        'Set Source Readings for license modes __________________________________
        Dim license_mode As String = String.Empty       'Mode of usage of the License text.
        Dim license_text_1 As String = String.Empty     'Description line 1
        Dim license_text_2 As String = String.Empty
        Dim license_text_3 As String = String.Empty
        Dim license_text_4 As String = String.Empty
        Dim license_text_5 As String = String.Empty     'Description line 5
        Dim license_text_6 As String = String.Empty     'Description line 6, Optional
        Dim license_text_7 As String = String.Empty     'Description line 7, Optional

        ' For an unrecognised mode no branch assigns Program_License, so it keeps whatever value
        ' it already had.
        Select Case Program_Mode
            Case "USER"
                license_mode = "SINGLE USER LICENSE AGREEMENT"
                license_text_1 = "This product is licensed to the original purchaser only; "
                license_text_2 = "it may not be copied, sold, transferred, published, shared, "
                license_text_3 = "distributed, modified or reverse engineered for any reason."
                license_text_4 = "Credits in works would be appreciated but are not required."
                Program_License = license_mode & vbCrLf & vbCrLf _
                            & license_text_1 & vbCrLf _
                            & license_text_2 & vbCrLf _
                            & license_text_3 & vbCrLf _
                            & license_text_4
            Case "LITE"
                license_mode = "LIMITED EDITION VERSION"
                license_text_1 = "This product is for demonstration purposes only and may"
                license_text_2 = "not be altered, sold, or reverse engineered.  However,"
                license_text_3 = "you may copy and distribute this version packaged with"
                license_text_4 = "the Users Manual and included BMP, JPG, and PNG Images."
                Program_License = license_mode & vbCrLf & vbCrLf _
                            & license_text_1 & vbCrLf _
                            & license_text_2 & vbCrLf _
                            & license_text_3 & vbCrLf _
                            & license_text_4
            Case "DEMO"
                license_mode = "DEMONSTRATION VERSION"
                license_text_1 = "This product is licensed for demonstration purposes only!"
                license_text_2 = "It may not be altered, reverse engineered or tampered with"
                license_text_3 = "for any reason whatsoever, and is not to be used to create"
                license_text_4 = "works of any kind.  However, the complete Demo package"
                license_text_5 = "consisting of this app, quick reference and sample images"
                license_text_6 = "in zipped format may be copied, shared, and distributed"
                license_text_7 = "at no cost whatsoever (free) to other persons/organizations."
                Program_License = license_mode & vbCrLf & vbCrLf _
                            & license_text_1 & vbCrLf _
                            & license_text_2 & vbCrLf _
                            & license_text_3 & vbCrLf _
                            & license_text_4 & vbCrLf _
                            & license_text_5 & vbCrLf _
                            & license_text_6 & vbCrLf _
                            & license_text_7
            Case "EVAL"
                license_mode = "EVALUATION VERSION"
                license_text_1 = "This product is for evaluation purposes only and may"
                license_text_2 = "not be altered, copied, sold, transferred, distributed,"
                license_text_3 = "or reverse engineered without prior written permission."
                license_text_4 = "Only for use by Broker/Distributor/Reseller to whom issued."
                Program_License = license_mode & vbCrLf & vbCrLf _
                            & license_text_1 & vbCrLf _
                            & license_text_2 & vbCrLf _
                            & license_text_3 & vbCrLf _
                            & license_text_4
            Case "PROP"
                license_mode = "CORPORATE LICENSE AGREEMENT"
                license_text_1 = "This product is licensed for use solely by current employees"
                license_text_2 = "of PRINODOR A&G Co. and may not be copied, sold, transferred,"
                license_text_3 = "distributed or reverse engineered for any reason whatsoever."
                license_text_4 = "Only for use by individual employee to whom issued."
                Program_License = license_mode & vbCrLf & vbCrLf _
                            & license_text_1 & vbCrLf _
                            & license_text_2 & vbCrLf _
                            & license_text_3 & vbCrLf _
                            & license_text_4
            Case Else
                'No licensile update needed
        End Select
    End Sub

    ''' <summary>
    ''' Sets Program_Description to a fixed block of text. Its first line is built from
    ''' Program_Short and Program_Title and is followed by a blank line.
    ''' </summary>
    Public Sub TaME_Update_Description()
        Dim Description_Line_0 As String = Program_Short & " --- " & Program_Title
        Dim Description_Line_1 As String = "TaME was developed as a fast and easy way to extract"
        Dim Description_Line_2 As String = "Professional level Seamless Texture sets from a wide"
        Dim Description_Line_3 As String = "range of digital images available in various graphics"
        Dim Description_Line_4 As String = "formats.  TaME is not intended to violate or infringe"
        Dim Description_Line_5 As String = "on copyrighted materials.  Ensure you have the right"
        Dim Description_Line_6 As String = "to use and create derivatives from any digital image."
        Program_Description = Description_Line_0 & vbCrLf & vbCrLf _
        & Description_Line_1 & vbCrLf _
        & Description_Line_2 & vbCrLf _
        & Description_Line_3 & vbCrLf _
        & Description_Line_4 & vbCrLf _
        & Description_Line_5 & vbCrLf _
        & Description_Line_6
    End Sub

    ''' <summary>
    ''' Builds Program_Registration from fixed text and the current Program_Short, Program_Version
    ''' and Program_Category. TaME_Update_Category should run first so that the category in the
    ''' application line is current.
    ''' </summary>
    Public Sub TaME_Update_Registration()
        Dim Registration_Breaker As String = "---------------------------------------------------------"
        Dim Registration_General_Info_1 As String = "Register your copy of TaME to receive email notices for special"
        Dim Registration_General_Info_2 As String = "offers, update releases and other Prinodor related news."
        Dim Registration_General_Info_3 As String = "Send an email titled in the following format to register:"
        Dim Registration_Address_1 As String = "          TO: support @ prinodor.com"
        Dim Registration_Address_2 As String = "SUBJECT: TaME Registration Data"
        Dim Registration_Message_0 As String = "Include the following information in the message body:"
        Dim Registration_Message_1 As String = "APPLICATION:  " & Program_Short & " " & Program_Version & " " & Program_Category
        Dim Registration_Name_Info_1 As String = "  FULL NAME:  Your Complete Given/Legal Name"
        Dim Registration_Contact_Info_1 As String = "      EMAIL:   Your Email Address (Turn Off Spam filter for Prinodor)"
        ' Blank lines and the dashed breaker split the text into three parts: a general notice,
        ' the address block, and the details to include in the message body.
        Program_Registration = Registration_General_Info_1 & vbCrLf _
         & Registration_General_Info_2 & vbCrLf _
         & Registration_Breaker & vbCrLf & vbCrLf _
         & Registration_General_Info_3 & vbCrLf & vbCrLf _
         & Registration_Address_1 & vbCrLf _
         & Registration_Address_2 & vbCrLf & vbCrLf _
         & Registration_Breaker & vbCrLf & vbCrLf _
         & Registration_Message_0 & vbCrLf & vbCrLf _
         & Registration_Message_1 & vbCrLf & vbCrLf _
         & Registration_Name_Info_1 & vbCrLf & vbCrLf _
         & Registration_Contact_Info_1
    End Sub

End Class
