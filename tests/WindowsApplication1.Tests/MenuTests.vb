''' <summary>
''' Exercises the main form through its menu items and selection buttons and checks the labels,
''' images and dialogs they produce. Each test builds its own form, acts on it by clicking controls
''' or calling SourceImage_Open directly, and disposes it in Finally so a failed assertion still
''' closes the window. Changes made on the form's timer are awaited with Pump, and dialogs are
''' answered through AnswerBox, whose result holds the title and text that were shown.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub OpenLoadsTheNewImageAndClampsTheSelectionIntoIt()
        Dim form = ShowForm()
        Try
            Dim folder As String = NewFolder()
            Dim first As String = Path.Combine(folder, "first.png")
            Dim second As String = Path.Combine(folder, "second.bmp")
            ' The two files differ in size and in the last SourceBitmap argument, so values left
            ' over from the first image would show up as wrong labels or pixels after the second
            ' is opened.
            SourceBitmap(600, 400, 100).Save(first, Imaging.ImageFormat.Png)
            SourceBitmap(200, 150, 200).Save(second, Imaging.ImageFormat.Bmp)

            form.SourceImage_Open(first)
            Assert.Equal("first.png", form.lbl_SourceFile.Text)
            Assert.Equal("600  x 400", form.lbl_SourceSize.Text)
            Assert.Equal(New Size(480, 360), form.pic_Thumbnail.Image.Size)
            Assert.Equal(Pixel(20, 30, 100), CType(form.Texture_Selected, Bitmap).GetPixel(20, 30))
            ' The lower-right corner of the large image lies outside the small one.
            form.btn_AdjustSelectionLR.PerformClick()
            ' 535 + 64 = 599 and 335 + 64 = 399, so the 64-pixel tile ends one short of the 600 x
            ' 400 edges; the same margin appears again after the smaller image is opened.
            Assert.Equal("X: 535    Y: 335", form.lbl_SourceLocation.Text)

            form.SourceImage_Open(second)
            Assert.Equal("second.bmp", form.lbl_SourceFile.Text)
            Assert.Equal("200  x 150", form.lbl_SourceSize.Text)
            ' The old corner (535, 335) lies outside a 200 x 150 image, so opening it pulls the
            ' selection to 200 - 65 = 135 and 150 - 65 = 85.
            Assert.Equal("X: 135    Y: 85", form.lbl_SourceLocation.Text)
            Assert.Equal(New Size(64, 64), form.Texture_Selected.Size)
            Assert.Equal(Pixel(135, 85, 200), CType(form.Texture_Selected, Bitmap).GetPixel(0, 0))
            ' The tile spans source columns 135 to 135 + 63 = 198 and rows 85 to 148, which shows
            ' the texture was cut from the new image at the clamped place.
            Assert.Equal(Pixel(198, 148, 200), CType(form.Texture_Selected, Bitmap).GetPixel(63, 63))
            Assert.Equal(Pixel(135, 85, 200), CType(form.Save_Style1, Bitmap).GetPixel(0, 0))
            Assert.Equal(New Point(form.ThumbImage_Xpix, form.ThumbImage_Ypix), form.pic_SelectedArea.Location)

            ' An 8-pixel tile of a 3900-wide image is under one thumbnail pixel wide; the box keeps 1.
            Dim wide As String = Path.Combine(folder, "wide.png")
            Using blank As New Bitmap(3900, 100)
                blank.Save(wide, Imaging.ImageFormat.Png)
            End Using
            form.btn_TextureSize8x8.PerformClick()
            form.SourceImage_Open(wide)
            ' The height fits a 100-row image shown 360 high: 8 × 360 / 100 = 28.8, cut to 28.
            Assert.Equal(New Size(1, 28), form.pic_SelectedArea.Size)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SelectionBoxFollowsAnAdjustmentOnTheNextTimerTick()
        Dim form = ShowFormWithSource()
        Try
            Assert.Equal(New Point(0, 0), form.pic_SelectedArea.Location)
            form.btn_AdjustSelectionMS.PerformClick()
            ' The click alone does not move the box; pumping messages lets the timer tick that
            ' moves it run before its location is read.
            Pump(400)
            Assert.NotEqual(New Point(0, 0), form.pic_SelectedArea.Location)
            Assert.Equal(New Point(form.ThumbImage_Xpix, form.ThumbImage_Ypix), form.pic_SelectedArea.Location)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveInDemoModeWritesNothingAndLeavesTheFormUsable()
        Dim form = ShowFormWithSource()
        Try
            Dim folder As String = NewFolder()
            form.OpenSave_Path = folder
            Dim box = AnswerBox(form, Sub() form.mnu_FILE_SAVE.PerformClick(), "Cancel")
            ' A Nothing result means no dialog came up to be answered.
            Assert.Null(box)
            Assert.Empty(Directory.GetFiles(folder))
            ' The busy flag must be clear again; the adjustment that follows checks that the form
            ' still reacts, moving the selection one pixel right from (0, 0).
            Assert.False(form.Processing_Actions)
            form.btn_AdjustSelectionRT.PerformClick()
            Assert.Equal("X: 1    Y: 0", form.lbl_SourceLocation.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpItemsShowTheTextsTheFormBuilds()
        Dim form = ShowForm()
        Try
            Dim license = AnswerBox(form, Sub() form.mnu_HELP_DisplayLicense.PerformClick(), "OK")
            Assert.Equal({"TaME 3.10 Standard License", form.Program_License}, license)
            Assert.StartsWith("DEMONSTRATION VERSION", license(1))

            Dim register = AnswerBox(form, Sub() form.mnu_HELP_RegisterProduct.PerformClick(), "OK")
            Assert.Equal({"Register TaME 3.10 Standard", form.Program_Registration}, register)
            Assert.Contains("APPLICATION:  TaME 3.10 Standard DEMO", register(1))

            Dim about = AnswerBox(form, Sub() form.mnu_HELP_About.PerformClick(), "OK")
            Assert.Equal("About TaME", about(0))
            Assert.StartsWith(form.Program_Description, about(1))
            Assert.EndsWith("TaME 3.10 Standard (build 0012)" & vbCrLf & "Copyright (c) 2007-2018, Contoso Software." & vbCrLf & "All Rights Reserved.", about(1))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WeblinkHandsTheMakersSiteToTheBrowser()
        Dim folder As String = NewFolder()
        Dim browser As String = Path.Combine(folder, "browser.sh")
        Dim opened As String = Path.Combine(folder, "opened.txt")
        ' The script writes its first argument, the address it was opened with, into opened.txt,
        ' and BROWSER is pointed at it so that opening the site runs the script.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Dim before As String = Environment.GetEnvironmentVariable("BROWSER")
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim form = ShowForm()
        Try
            form.mnu_HELP_Weblink.PerformClick()
            ' Polls for up to five seconds because the script runs in a separate process.
            Dim until As DateTime = DateTime.Now.AddSeconds(5)
            While Not File.Exists(opened) AndAlso DateTime.Now < until
                Pump(50)
            End While
            Pump(100)
            Assert.Equal("http://www.prinodor.com", File.ReadAllText(opened))
            Assert.False(form.IsDisposed)
            ' One open form shows that following the link opened no second window of the program.
            Assert.Equal(1, Application.OpenForms.Count)
        Finally
            form.Dispose()
            ' Restores the earlier BROWSER value, which may be Nothing, so later tests see the
            ' environment as it was.
            Environment.SetEnvironmentVariable("BROWSER", before)
        End Try
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndCancelKeepsTheFormOpen()
        Dim form = ShowForm()
        Try
            Dim box = AnswerBox(form, Sub() form.mnu_FILE_Exit.PerformClick(), "Cancel")
            Assert.Equal({"Exit TaME Application", "Are You Sure?"}, box)
            Assert.True(form.Visible)
            Assert.False(form.IsDisposed)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
