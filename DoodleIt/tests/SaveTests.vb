''' <summary>
''' Tests that record strokes on Form1, open the Save window from Form1's Save menu, and check the
''' video written to one fixed temp file with ffprobe and ffmpeg. OpenSaveWindow deletes that file
''' and presets SaveFileDialog1 before each run. AnswerOK collects every message box that a save or
''' preview raises. The last test calls Processing on an event multicaster wrapping AxVideoEdit1 to
''' check how the progress bar follows its two arguments.
''' </summary>
Public Class SaveTests
    Inherits Desktop

    Private ReadOnly Target As String = Path.Combine(Path.GetTempPath(), "doodleit-test.wmv")

    ''' <summary>Chooses the target in Form1's Save menu and returns the Save window it opens.</summary>
    Private Function OpenSaveWindow(ByVal main As Form1) As Save
        File.Delete(Target)
        main.SaveFileDialog1.FileName = Target
        ' AnswerOK presses OK on the save dialog, which keeps the preset FileName.
        AnswerOK(Sub() main.SaveToolStripMenuItem.PerformClick())
        Return Global.DoodleIt.My.MyProject.Forms.Save
    End Function

    Private Shared Function ReadOutput(ByVal program As String, ByVal args As String) As String
        ' Standard output is read to the end before WaitForExit, so the child cannot block on a
        ' full pipe while the test waits for it.
        Dim info As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run As Process = Process.Start(info)
            Dim output As String = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    <Fact>
    Public Sub SaveWritesTheRecordingAsAWmvVideo()
        Dim main As Form1 = StartForm1()
        Drag(main, New Point(100, 100), New Point(400, 300))
        Dim frames As Integer = Directory.GetFiles(Temp).Length
        Dim save As Save = OpenSaveWindow(main)
        Dim said As List(Of String) = AnswerOK(Sub() save.btnSave.PerformClick())
        Assert.Equal({"Save/Preview Completed"}, said)
        ' The progress window must have reached its maximum and been disposed by the time the
        ' completion message is answered.
        Assert.Equal(main.frmProgress.ProgressBar1.Maximum, main.frmProgress.ProgressBar1.Value)
        Assert.True(main.frmProgress.IsDisposed)
        Assert.Equal("wmv2", ReadOutput("ffprobe", "-v error -select_streams v -show_entries stream=codec_name -of csv=p=0 """ & Target & """"))
        Dim seconds As Double = Double.Parse(ReadOutput("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & Target & """"), Globalization.CultureInfo.InvariantCulture)
        ' Each frame is expected to last 0.033 s, with 0.1 s of slack either way: for example, 60
        ' frames must give between 1.88 and 2.08 seconds.
        Assert.InRange(seconds, frames * 0.033 - 0.1, frames * 0.033 + 0.1)
    End Sub

    <Fact>
    Public Sub PreviewEndsWithTheCompletionMessage()
        Dim main As Form1 = StartForm1()
        Drag(main, New Point(100, 100), New Point(200, 150))
        Dim save As Save = OpenSaveWindow(main)
        Dim said As List(Of String) = AnswerOK(Sub() save.btnPreview.PerformClick())
        Assert.Equal({"Save/Preview Completed"}, said)
        Assert.True(main.frmProgress.IsDisposed)
    End Sub

    <Fact>
    Public Sub SaveWithNothingRecordedSaysSo()
        Dim main As Form1 = StartForm1()
        Dim save As Save = OpenSaveWindow(main)
        Dim said As List(Of String) = AnswerOK(Sub() save.btnSave.PerformClick())
        ' With the temp folder empty, MakeVideo takes its failure branch, which closes frmProgress
        ' and shows this message, and no target file is written.
        Assert.Equal({"No video was made: nothing is recorded, or the video could not be written."}, said)
        Assert.True(main.frmProgress.IsDisposed)
        Assert.False(File.Exists(Target))
    End Sub

    <Fact>
    Public Sub FramesGoInNameOrder()
        Dim main As Form1 = StartForm1()
        ' Written last frame first: only the frame named first is blue.
        For i As Integer = 9 To 0 Step -1
            Using frame As New Bitmap(64, 48)
                Using gr As Graphics = Graphics.FromImage(frame)
                    gr.Clear(If(i = 0, Color.Blue, Color.Red))
                End Using
                ' Names 100000 to 100009 all have six digits, so ordinal order matches numeric
                ' order; the data is PNG even though the names end in .jpg.
                frame.Save(Path.Combine(Temp, (100000 + i) & ".jpg"), Imaging.ImageFormat.Png)
            End Using
        Next
        Dim save As Save = OpenSaveWindow(main)
        AnswerOK(Sub() save.btnSave.PerformClick())
        Dim first As String = Path.Combine(Path.GetTempPath(), "doodleit-first.png")
        ReadOutput("ffmpeg", "-v error -y -i """ & Target & """ -frames:v 1 """ & first & """")
        Using picture As New Bitmap(first)
            Dim centre As Color = picture.GetPixel(32, 24)
            ' The test checks loose thresholds instead of exact blue, because lossy encoding
            ' shifts pixel values.
            Assert.True(centre.B > 200 AndAlso centre.R < 50, centre.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ProcessingKeepsTheMaximumWhenTheDurationIsZero()
        Dim main As Form1 = StartForm1()
        main.frmProgress = New Form2
        main.frmProgress.ProgressBar1.Maximum = 50
        Dim control As New AxVIDEOEDITLib.AxVideoEditEventMulticaster(main.AxVideoEdit1)
        ' With a duration of 0, the maximum stays at 50 and only the value moves to 20; the call
        ' (30, 40) then sets the maximum to 40 and the value to 30.
        control.Processing(20, 0)
        Assert.Equal(50, main.frmProgress.ProgressBar1.Maximum)
        Assert.Equal(20, main.frmProgress.ProgressBar1.Value)
        control.Processing(30, 40)
        Assert.Equal(40, main.frmProgress.ProgressBar1.Maximum)
        Assert.Equal(30, main.frmProgress.ProgressBar1.Value)
    End Sub
End Class
