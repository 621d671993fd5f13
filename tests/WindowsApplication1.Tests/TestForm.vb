Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared steps for the tests: a source image of known pixels, a shown Form1 started in its own
''' folder, clicks on pictures, and reading and answering the modal boxes a click opens.
''' </summary>
Friend Module TestForm

    ''' <summary>Red and green step by 4 with x and y, so each pixel of a 64 x 64 tile differs.</summary>
    Function Pixel(ByVal x As Integer, ByVal y As Integer, ByVal blue As Integer) As Color
        Return Color.FromArgb(255, (x * 4) Mod 256, (y * 4) Mod 256, blue)
    End Function

    Function SourceBitmap(ByVal wide As Integer, ByVal high As Integer, ByVal blue As Integer) As Bitmap
        Dim image As New Bitmap(wide, high)
        For x As Integer = 0 To wide - 1
            For y As Integer = 0 To high - 1
                image.SetPixel(x, y, Pixel(x, y, blue))
            Next
        Next
        Return image
    End Function

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "tame-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Starts Form1 in the folder (its start folder), so Load looks for TaME.* there.</summary>
    Function ShowForm(Optional ByVal folder As String = Nothing) As Form1
        Directory.SetCurrentDirectory(If(folder, NewFolder()))
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Shows the form with a 480 x 360 image of known pixels loaded through Open's routine.</summary>
    Function ShowFormWithSource() As Form1
        Dim form As Form1 = ShowForm()
        Dim file As String = Path.Combine(NewFolder(), "source.png")
        SourceBitmap(480, 360, 100).Save(file, Imaging.ImageFormat.Png)
        form.SourceImage_Open(file)
        Return form
    End Function

    Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Runs the action; any other form it opens modally is read (caption and message text) and
    ''' answered with the button whose text is answer, or closed. Returns Nothing when none opened.
    ''' </summary>
    Function AnswerBox(ByVal owner As Form, ByVal action As Action, ByVal answer As String) As String()
        Dim seen As String() = Nothing
        Dim timer As New Timer()
        timer.Interval = 100
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Nothing
                For Each open As Form In Application.OpenForms
                    If open IsNot owner Then box = open
                Next
                If box Is Nothing Then Exit Sub
                timer.Stop()
                Dim message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                seen = {box.Text, If(message Is Nothing, Nothing, CStr(message.GetValue(box)))}
                For Each control As Control In box.Controls
                    If control.Text = answer Then CType(control, Button).PerformClick() : Exit Sub
                Next
                box.Close()
            End Sub
        timer.Start()
        action()
        Pump(300)
        timer.Dispose()
        Return seen
    End Function

End Module
