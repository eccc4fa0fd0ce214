<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test starts Form1 through Desktop and reads or writes the shared temp frame folder, so the
''' assembly attribute above runs the tests one at a time.
''' </summary>
Public Class Form1Tests
    Inherits Desktop

    <Fact>
    Public Sub StartShowsAWhiteCanvasAndEmptiesTheTempFolder()
        Directory.CreateDirectory(Temp)
        ' A leftover frame named like the first recorded frame is seeded before start, so an empty
        ' folder afterwards shows that Form1's startup clears old frames.
        File.WriteAllText(Path.Combine(Temp, "100000.jpg"), "old frame")
        Dim main As Form1 = StartForm1()
        Assert.True(main.Visible)
        Assert.Empty(Directory.GetFiles(Temp))
        Dim canvas As Bitmap = CType(main.PictureBox1.Image, Bitmap)
        Assert.Equal(New Size(640, 480), canvas.Size)
        Assert.Equal(Color.White.ToArgb(), canvas.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.White.ToArgb(), canvas.GetPixel(639, 479).ToArgb())
        Assert.Equal(2, main.TrackBar1.Value)
        Assert.Equal(New Size(3, 3), main.Panel1.Size)
    End Sub

    <Fact>
    Public Sub DrawingWithTheLeftButtonDrawsInThePenColour()
        Dim main As Form1 = StartForm1()
        Drag(main, New Point(100, 100), New Point(300, 100))
        Dim canvas As Bitmap = CType(main.PictureBox1.Image, Bitmap)
        ' The stroke runs along y = 100 from x = 100 to 300, so (250, 100) lies on it and (250,
        ' 200) is 100 pixels away from it.
        Assert.Equal(Color.Black.ToArgb(), canvas.GetPixel(250, 100).ToArgb())
        Assert.Equal(Color.White.ToArgb(), canvas.GetPixel(250, 200).ToArgb())
    End Sub

    <Fact>
    Public Sub PenColourComesFromTheColourDialog()
        Dim main As Form1 = StartForm1()
        main.ColorDialog1.Color = Color.Red
        ' AnswerOK's timer presses OK on the colour dialog, which keeps the colour preset on the
        ' line above, so no real pick is needed.
        AnswerOK(Sub() main.btnColor.PerformClick())
        Assert.Equal(Color.Red.ToArgb(), main.Panel1.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub FramesAreRecordedOnlyWhileTheButtonIsDown()
        Dim main As Form1 = StartForm1()
        Drag(main, New Point(100, 100), New Point(300, 200))
        Dim frames As String() = Directory.GetFiles(Temp)
        ' Drag moves the mouse ten times about 30 ms apart, so at least five frames are expected;
        ' the exact count depends on Timer1's timing.
        Assert.True(frames.Length >= 5, frames.Length & " frames")
        Assert.True(File.Exists(Path.Combine(Temp, "100000.jpg")))
        Assert.True(File.Exists(Path.Combine(Temp, "100001.jpg")))
        ' No file is added during the 300 ms after the button is released, which shows that
        ' recording stops on mouse-up.
        Pump(300)
        Assert.Equal(frames.Length, Directory.GetFiles(Temp).Length)
    End Sub

    <Fact>
    Public Sub PenSizeSetsThePreviewSquare()
        Dim main As Form1 = StartForm1()
        main.TrackBar1.Value = 6
        ' Setting Value does not raise Scroll, so OnScroll is invoked through reflection to run
        ' Form1's Scroll handler.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.TrackBar1, {EventArgs.Empty})
        Assert.Equal(New Size(7, 7), main.Panel1.Size)
    End Sub

    <Fact>
    Public Sub CanvasColourFillsTheCanvas()
        Dim main As Form1 = StartForm1()
        main.ColorDialog1.Color = Color.Yellow
        AnswerOK(Sub() main.btnCanvasColor.PerformClick())
        Dim canvas As Bitmap = CType(main.PictureBox1.Image, Bitmap)
        Assert.Equal(Color.Yellow.ToArgb(), canvas.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.Yellow.ToArgb(), canvas.GetPixel(639, 479).ToArgb())
    End Sub

    <Fact>
    Public Sub CanvasImageIsStretchedTo640x480()
        ' A 40x30 blue bitmap is used, so a blue pixel at (600, 450), far outside 40x30, proves
        ' that the picture was stretched to 640x480.
        Dim picture As String = Path.Combine(Path.GetTempPath(), "doodleit-canvas.bmp")
        Using small As New Bitmap(40, 30)
            Using gr As Graphics = Graphics.FromImage(small)
                gr.Clear(Color.Blue)
            End Using
            small.Save(picture, Imaging.ImageFormat.Bmp)
        End Using
        Dim main As Form1 = StartForm1()
        main.OpenFileDialog1.FileName = picture
        AnswerOK(Sub() main.btnImage.PerformClick())
        Dim canvas As Bitmap = CType(main.PictureBox1.Image, Bitmap)
        Assert.Equal(New Size(640, 480), canvas.Size)
        Assert.Equal(Color.Blue.ToArgb(), canvas.GetPixel(600, 450).ToArgb())
    End Sub

    <Fact>
    Public Sub GreenscreenAndBluescreenTakeTurns()
        Dim main As Form1 = StartForm1()
        ' The first click shows lime and relabels the button with the other choice, Bluescreen;
        ' the second click shows blue and relabels it Greenscreen.
        main.btnScreen.PerformClick()
        Assert.Equal("Bluescreen", main.btnScreen.Text)
        Assert.Equal(Color.Lime.ToArgb(), CType(main.PictureBox1.Image, Bitmap).GetPixel(320, 240).ToArgb())
        main.btnScreen.PerformClick()
        Assert.Equal("Greenscreen", main.btnScreen.Text)
        Assert.Equal(Color.Blue.ToArgb(), CType(main.PictureBox1.Image, Bitmap).GetPixel(320, 240).ToArgb())
    End Sub

    <Fact>
    Public Sub NewStartsAgainFromAnEmptyRecording()
        Dim main As Form1 = StartForm1()
        Drag(main, New Point(100, 100), New Point(300, 200))
        ' Pen size and colour are changed after drawing so the New item has something to reset.
        main.TrackBar1.Value = 8
        main.Panel1.BackColor = Color.Red
        main.NewToolStripMenuItem.PerformClick()
        Assert.Empty(Directory.GetFiles(Temp))
        Assert.Equal(2, main.TrackBar1.Value)
        Assert.Equal(New Size(3, 3), main.Panel1.Size)
        Assert.Equal(Color.Black.ToArgb(), main.Panel1.BackColor.ToArgb())
        Assert.Equal(Color.White.ToArgb(), CType(main.PictureBox1.Image, Bitmap).GetPixel(200, 150).ToArgb())
        ' After New, the first frame is again named 100000, so frame numbering restarts.
        Drag(main, New Point(100, 100), New Point(120, 110))
        Assert.True(File.Exists(Path.Combine(Temp, "100000.jpg")))
    End Sub
End Class
