' Main window of the texture extractor: Main fixes the thread culture and runs the form. The
' form's Load handler sets up the trackbars and the selection overlay, loads a start image, then
' calls the texture, style, pattern and border setup routines in that order. Many public fields
' hold state shared across the form's routines, such as image sizes, selection bounds, style
' images and border settings. Processing_Actions acts as a busy flag: Load and file opening raise
' it while they work, and FILE_Open returns at once while it is set. Opening a file goes from the
' menu handler through SourceImage_Open, which rebuilds labels, thumbnail and selection from the
' new bitmap.
Imports System.Text
Imports WindowsApplication1.clsMain
Imports System.Math
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Program_Short As String = "TaME"
    Public Program_Title As String = "Texture and Material Extractor"
    Public Program_Version As String = "3.10"
    Public Program_Release As String = "(build 0012)"
    Public Program_Type As String = "STD"
    Public Program_Category As String = "Standard"
    Public Program_VShort As String = "3 Standard"
    Public Program_Mode As String = "DEMO"
    Public Program_License As String
    Public Program_Description As String
    Public Program_Registration As String
    ''' <summary>
    ''' Field initializers run in declaration order, so these three strings are built once from the
    ''' values above when the form is constructed. With the defaults, Program_Medium is "TaME 3.10
    ''' Standard". Changing Program_Version afterwards leaves them unchanged.
    ''' </summary>
    Public Program_Long As String = Program_Short + " " + Program_Version + " the " + Program_Title
    Public Program_Medium As String = Program_Short + " " + Program_Version + " " + Program_Category
    Public Program_Specific As String = Program_Short + " " + Program_Version + " " + Program_Category + " " + Program_Release
    Public Program_Copyright1 As String = "Copyright (c) 2007-2018, Contoso Software."
    Public Program_Copyright2 As String = "All Rights Reserved."
    ''' <summary>
    ''' CurDir() is read once at construction, so these paths hold the working directory at start-up
    ''' even if it changes later. OpenSave_Path is then replaced by the folder of each file opened.
    ''' </summary>
    Public Program_Path As String = CurDir()
    Public OpenSave_Path As String = CurDir()
    Public AppRuntime As Integer = 0

    Public TaME_Fold As String = CurDir()
    Public TaME_File As String = "TaMEv3.win"
    ''' <summary>
    ''' Joined with a literal backslash, so with the defaults this is the start-up folder followed
    ''' by \TaMEv3.win.
    ''' </summary>
    Public TaME_Full As String = TaME_Fold + "\" + TaME_File
    Public TaME_Demo As Boolean = False
    Public TaME_Valid As Boolean = True
    ''' <summary>
    ''' Copies Program_Version at construction, so both start as "3.10".
    ''' </summary>
    Public TaME_Vers As String = Program_Version

    Public extendedascii As Integer = 28591
    ''' <summary>
    ''' Built once from the code page number in extendedascii when the form is created; assigning
    ''' extendedascii later does not change this encoding object.
    ''' </summary>
    Public encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(extendedascii)

    Public TaME_UserKey As String = ""
    Public TaME_Serial As String = ""
    Public TaME_Encrypt As String = "ENCRYPTION_KEY_PLACEHOLDER"

    ''' <summary>
    ''' Busy flag shared by the handlers: Form1_Load and SourceImage_Open set it while they rebuild
    ''' state, and FILE_Open ignores clicks while it is True.
    ''' </summary>
    Public Processing_Actions As Boolean = False

    ''' <summary>
    ''' Placeholder held until Form1_Load replaces it in SourceImage_LoadDefault.
    ''' </summary>
    Public SourceImage As System.Drawing.Image = My.Resources.DefaultImageNotLoaded
    Public SourceImage_Wide As Integer = 480
    Public SourceImage_High As Integer = 360
    Public SourceImage_Xpix As Integer
    Public SourceImage_Ypix As Integer
    Public SourceImage_Xprev As Integer
    Public SourceImage_Yprev As Integer
    Public SourceImage_Xmultiplier As Double
    Public SourceImage_Ymultiplier As Double
    Public SourceImage_Xchanged As Boolean
    Public SourceImage_Ychanged As Boolean
    Public SourceImage_Filename As String
    Public SourceImage_Dimensions As String

    Public ThumbImage As System.Drawing.Image
    Public ThumbImage_Displayed As System.Drawing.Image
    Public ThumbImage_Wide As Integer = 480
    Public ThumbImage_High As Integer = 360
    Public ThumbImage_Xpix As Integer
    Public ThumbImage_Ypix As Integer
    Public ThumbImage_Xprev As Integer
    Public ThumbImage_Yprev As Integer
    Public ThumbImage_Xmultiplier As Double
    Public ThumbImage_Ymultiplier As Double

    Public Selection_Size As Integer = 32
    ''' <summary>
    ''' Selection_Prev, the per-axis sizes and the selection box dimensions below all start as
    ''' copies of Selection_Size, which is 32.
    ''' </summary>
    Public Selection_Prev As Integer = Selection_Size
    Public Selection_SizeX As Integer = Selection_Size
    Public Selection_SizeY As Integer = Selection_Size
    Public Selection_PowerX As Integer
    Public Selection_X1 As Integer = 0
    Public Selection_Y1 As Integer = 0
    ''' <summary>
    ''' Bounds are inclusive, so with the starting size of 32 the box spans 0 to 31 on each axis.
    ''' They are computed once here and do not follow later changes to the start point or sizes.
    ''' </summary>
    Public Selection_X2 As Integer = Selection_X1 + Selection_SizeX - 1
    Public Selection_Y2 As Integer = Selection_Y1 + Selection_SizeY - 1
    Public Selection_XYlocked As Boolean = True
    Public Selection_TrackbarMax As Integer

    Public SelectionBox_Toggle As Boolean
    Public SelectionBox_Wide As Integer = Selection_Size
    Public SelectionBox_High As Integer = Selection_Size
    Public SelectionBox_Location As New Point(0, 0)

    Public Texture_Selected As System.Drawing.Image
    Public Texture_Adjusted As System.Drawing.Image
    Public Texture_Displayed As System.Drawing.Image
    Public Texture_Changed As Boolean = False
    Public Texture_TrackbarX_Choice As Integer
    Public Texture_TrackbarY_Choice As Integer
    Public Texture_X_PowerOf2exponent As Integer
    Public Texture_Y_PowerOf2exponent As Integer

    Public Pattern_Mode As String = "R"
    Public Pattern_Text As String = "Repeat"
    ''' <summary>
    ''' Fixed 512 by 512 bitmap created together with the form.
    ''' </summary>
    Private PatternImage As New Bitmap(512, 512)
    Public Pattern_Stamp As System.Drawing.Image
    Public Pattern_Swatch As System.Drawing.Image

    Public Style_Choices As Integer = 1
    Public Style_Current As Integer = 0

    Public Save_Style As System.Drawing.Image
    Public Save_Style1 As System.Drawing.Image
    Public Save_Style2 As System.Drawing.Image
    Public Save_Style3 As System.Drawing.Image
    Public Save_Style4 As System.Drawing.Image

    Public Thumb_Style1 As System.Drawing.Image
    Public Thumb_Style2 As System.Drawing.Image
    Public Thumb_Style3 As System.Drawing.Image
    Public Thumb_Style4 As System.Drawing.Image

    Public Border_Selected As Boolean = False
    Public Border_Type As Integer = 0
    Public Border_Size As Integer = 2
    Public Border_Color As System.Drawing.Color = System.Drawing.Color.Black
    Public Border_ColorR As Integer = 0
    Public Border_ColorG As Integer = 0
    Public Border_ColorB As Integer = 0
    Public Border_Trans As System.Drawing.Color = System.Drawing.Color.Red
    Public Border_Frame As System.Drawing.Image

    Public Rotate_Degrees As Integer = 0

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents mnu_HELP_RegisterProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_HELP_Weblink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_Style1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_SaveSize As System.Windows.Forms.Label
    Friend WithEvents lbl_Style4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Style4not As System.Windows.Forms.Label
    Friend WithEvents lbl_Style3not As System.Windows.Forms.Label
    Friend WithEvents lbl_Style2not As System.Windows.Forms.Label
    Friend WithEvents lbl_Style1not As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Shared Sub Main()
        ' Both cultures are fixed to en-US with user overrides turned off, so number and text
        ' formatting ignore the machine's regional settings. They are set before New Form1() runs,
        ' so even the field initializers execute under them.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", False)
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US", False)
        ' Application.Run blocks in the message loop until the form closes.
        Application.Run(New Form1())
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised for the whole start-up sequence so FILE_Open cannot run in the middle of it, and
        ' lowered again at the end.
        Processing_Actions = True

        If TaME_Demo Then Program_Mode = "DEMO"

        'texture size trackbar setup
        Selection_TrackbarMax = 6
        ' The height trackbar starts at its top position and the width trackbar at 1, both capped
        ' at Selection_TrackbarMax.
        trk_TextureSizeHigh.Value = Selection_TrackbarMax
        trk_TextureSizeHigh.Maximum = Selection_TrackbarMax
        trk_TextureSizeWide.Value = 1
        trk_TextureSizeWide.Maximum = Selection_TrackbarMax

        ' Making the selection box a child of the thumbnail measures its Location from the
        ' thumbnail's corner, and lets its transparent background show the thumbnail rather than
        ' the form.
        pic_SelectedArea.Parent = pic_Thumbnail
        pic_SelectedArea.BackColor = Color.Transparent
        pic_SelectedArea.Location = SelectionBox_Location

        ' Licensing, category, description and registration text are refreshed before any image
        ' work starts.
        TaME_Update_Licensing()
        TaME_Update_Category()
        TaME_Update_Description()
        TaME_Update_Registration()

        ' The source image and its thumbnail are set up first, and the texture calls follow.
        SourceImage_LoadDefault()
        Texture_Default()
        Texture_Update()
        Texture_Display()

        Style_Defaults()
        Style_Update()

        Pattern_Update()

        Border_Defaults()

        Processing_Actions = False
    End Sub

    ''' <summary>
    ''' Runs for every way the window closes, including FILE_Exit and the title-bar button; setting
    ''' e.Cancel keeps the application running.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' CONFIRM EXIT PROGRAM.
        Dim caption As String
        Dim boxout As DialogResult


        caption = "Exit " & Program_Short & " Application"
        boxout = MessageBox.Show("Are You Sure?", caption, MessageBoxButtons.OKCancel)

        If boxout = DialogResult.Cancel Then
            e.Cancel = True
        End If

    End Sub

    Private Sub FILE_Open(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_FILE_Open.Click
        ' Returns at once while another action holds the flag, so a second open cannot start
        ' during loading.
        If Processing_Actions Then Exit Sub
        Processing_Actions = True

        Dim OpenDialog As New OpenFileDialog
        OpenDialog.InitialDirectory = OpenSave_Path
        ' Each description and pattern pair is split by a bar, and the extensions within the
        ' pattern are separated by semicolons.
        OpenDialog.Filter = "Image Files (PNG, JPEG, BMP, GIF, TIF)|*.png;*.jpg;*.jpeg;*.bmp;*.gif;*.tif;*.tiff"
        OpenDialog.Title = "OPEN a Source Image"
        ' Cancel leaves the current image and the stored folder as they were.
        If OpenDialog.ShowDialog() = DialogResult.OK Then
            ' The chosen folder is remembered so the next open dialog starts there.
            OpenSave_Path = System.IO.Path.GetDirectoryName(OpenDialog.FileName)
            SourceImage_Open(OpenDialog.FileName)
        End If

        Processing_Actions = False
    End Sub

    ''' <summary>
    ''' Loads a new source image and rebuilds the labels, thumbnail, selection box, texture, styles
    ''' and pattern from it, keeping the selection size and clamping its place into the image.
    ''' </summary>
    Friend Sub SourceImage_Open(ByVal filename As String)
        ' Sets the flag itself and clears it on return, so after this call Processing_Actions is
        ' False whatever it was before.
        Processing_Actions = True
        SourceImage = New Bitmap(filename)
        ' Only the name without its folder is kept for display.
        SourceImage_Filename = System.IO.Path.GetFileName(filename)
        SourceImage_ShowFilename()
        SourceImage_UpdateDimensions()
        Thumbnail_Create()
        Texture_ResizeButton_ValidateSize()
        Processing_Actions = False
    End Sub

    Private Sub FILE_Exit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_FILE_Exit.Click
        ' FormClosing asks for confirmation, and Cancel keeps the form open.
        Me.Close()
    End Sub

    Private Sub HELP_DisplayLicense(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_HELP_DisplayLicense.Click
        ' Shows whatever Program_License holds when clicked; it has no initializer in this class.
        MessageBox.Show(Program_License, Program_Medium & " License")
    End Sub

    Private Sub HELP_RegisterProduct(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_HELP_RegisterProduct.Click
        MessageBox.Show(Program_Registration, "Register " & Program_Medium)
    End Sub

    Private Sub HELP_Weblink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_HELP_Weblink.Click
        ' Process.Start with an address opens the default browser. Where that throws
        ' Win32Exception, the same address is passed to xdg-open instead.
        Try
            System.Diagnostics.Process.Start("http://www.prinodor.com")
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", "http://www.prinodor.com")
        End Try
    End Sub

    Private Sub HELP_About(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_HELP_About.Click
        MessageBox.Show(Program_Description & vbCrLf & vbCrLf _
                        & Program_Specific & vbCrLf _
                        & Program_Copyright1 & vbCrLf _
                        & Program_Copyright2, "About " & Program_Short)
    End Sub

    Private Sub FH_Prepare_Filename()

    End Sub

    ''' <summary>
    ''' Chooses a random start file name and loads it from Program_Path if present. Otherwise it
    ''' falls back to the built-in image and a label saying none is available. It then refreshes the
    ''' labels, coordinates, thumbnail and selection box.
    ''' </summary>
    Private Sub SourceImage_LoadDefault()
        Dim filename As String

        'check for source image file in case we don't need to use default image loaded in durring initialization
        SourceImage_InitFilename()
        ' The file is looked for in Program_Path, the working directory captured at construction.
        If System.IO.File.Exists(System.IO.Path.Combine(Program_Path, SourceImage_Filename)) Then
            filename = System.IO.Path.Combine(Program_Path, SourceImage_Filename)
            SourceImage = New Bitmap(filename)
        Else
            SourceImage = New Bitmap(My.Resources.DefaultImageNotLoaded)
            SourceImage_Filename = "Default Image Not Available"
        End If
        SourceImage_ShowFilename()
        SourceImage_UpdateDimensions()
        SourceImage_DisplayCoords()
        Thumbnail_Create()
        SelectionBox_Update()

    End Sub

    Private Sub SourceImage_InitFilename()
        Dim choice As Integer

        ' Randomize seeds Rnd from the system timer, so separate runs normally try different
        ' names.
        Randomize()
        ' Rnd returns at least 0 and below 1, so Rnd()*3 runs from 0 to just under 3. For example,
        ' 0.7 gives 2.1, Int gives 2, and choice becomes 3, the .bmp name.
        choice = Int(Rnd() * 3) + 1
        ' Exactly one branch matches, because choice is always 1, 2 or 3.
        If choice = 1 Then
            SourceImage_Filename = "TaME.png"
        ElseIf choice = 2 Then
            SourceImage_Filename = "TaME.jpg"
        ElseIf choice = 3 Then
            SourceImage_Filename = "TaME.bmp"
        End If

    End Sub

End Class
