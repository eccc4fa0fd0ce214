Imports System.IO
Imports System.Drawing.Imaging


Public Class Form1
    ''' <summary>
    ''' Frame files are named from this counter, so names stay six digits long (100000.jpg,
    ''' 100001.jpg, ...) and sort by name in recording order up to 999999.
    ''' </summary>
    Dim frameNumber As Integer = 100000
    Private myAlpha As Integer, myUserColor As Color
    Private myPenWidth As Single
    ''' <summary>
    ''' All working files live under this folder: DoodleIt\temp for frames and DoodleIt\Profiles for
    ''' the profile editor.
    ''' </summary>
    Dim dir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
    Friend frmProgress As Form2

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Offers.Show()
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AxVideoEdit1.LicenseKey = "YOUR_VIDEOEDIT_LICENSE_KEY"
        ' The temp folder is emptied on every start, so frames from an earlier session never join
        ' the new recording.
        If Not My.Computer.FileSystem.DirectoryExists(dir & "\DoodleIt\") Then My.Computer.FileSystem.CreateDirectory(dir & "\DoodleIt\")
        If Not My.Computer.FileSystem.DirectoryExists(dir & "\DoodleIt\temp\") Then My.Computer.FileSystem.CreateDirectory(dir & "\DoodleIt\temp\")
        Dim folder As String = dir & "\DoodleIt\temp\"
        For Each filename In Directory.GetFiles(folder)
            File.Delete(filename)
        Next filename

        TrackBar1.Value = 2
        ' The preview square is one pixel larger than the pen width, so a width of 2 gives a 3x3
        ' panel.
        Panel1.Height = TrackBar1.Value + 1
        Panel1.Width = TrackBar1.Value + 1

        ' Create a working bitmap
        Dim myBitmap As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim gr As Graphics = Graphics.FromImage(myBitmap)

        ' Loop through the pixels
        Dim i, j As Integer
        ' This fills the canvas one pixel at a time; at 640x480 that is 307,200 SetPixel calls.
        For i = 0 To PictureBox1.Width - 1
            For j = 0 To PictureBox1.Height - 1
                myBitmap.SetPixel(i, j, System.Drawing.Color.White)
            Next
        Next

        ' Draw the bitmap onto the screen
        gr.DrawImage(myBitmap, 0, 0)
        PictureBox1.Image = myBitmap

    End Sub

    Private m_Drawing As Boolean
    Private MyCursor As Windows.Forms.Cursor
    Private m_LastX, m_LastY As Integer

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        m_Drawing = True
        m_LastX = e.X
        m_LastY = e.Y

        ' Frames are recorded only while a mouse button is held down. MouseUp stops the timer.
        Timer1.Start()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        If MyCursor Is Nothing Then MyCursor = New Windows.Forms.Cursor(New IO.MemoryStream(My.Resources.pencil))
        Me.Cursor = MyCursor
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        ' This compares the whole button state, so drawing happens only when the left button is
        ' pressed alone.
        If MouseButtons = MouseButtons.Left Then

            ' Fetch the bitmap stored in the picture box
            Dim thePicture As Bitmap = CType(PictureBox1.Image, Bitmap)

            Dim gr As Graphics = Graphics.FromImage(thePicture)

            If m_Drawing Then
                myUserColor = Panel1.BackColor
                ' TrackBar2 runs from 0 to 255, which keeps this within the alpha range
                ' Color.FromArgb accepts.
                myAlpha = TrackBar2.Value
                ' TrackBar1 has a minimum of 1, so the pen width is never zero.
                myPenWidth = TrackBar1.Value
                ' Make a pen to draw with
                Dim myPen As New Pen(Color.FromArgb(myAlpha, myUserColor), myPenWidth)
                gr.DrawLine(myPen, m_LastX, m_LastY, e.X, e.Y)
                myPen.Dispose()
                m_LastX = e.X
                m_LastY = e.Y

            End If
            gr.Dispose()
            ' Assigning the image again makes the picture box repaint with the new stroke.
            PictureBox1.Image = thePicture

        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        m_Drawing = False
        Timer1.Stop()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 ticks every 33 ms, which gives about 30 frames per second of drawing time.
        PictureBox1.Image.Save(Path.Combine(dir, "DoodleIt", "temp", frameNumber & ".jpg"))
        frameNumber = frameNumber + 1
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFileDialog1.Filter = "wmv file(*.wmv)|*.wmv||"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Save.Show()

        End If

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        Panel1.Height = TrackBar1.Value + 1
        Panel1.Width = TrackBar1.Value + 1

    End Sub

    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Panel1.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub btnCanvasColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanvasColor.Click

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Fetch the bitmap stored in the picture box
            Dim thePicture As Bitmap = CType(PictureBox1.Image.Clone, Bitmap)

            ' Create a canvas which is of the exact size as the original
            Dim newPicture As New Bitmap(thePicture.Width, thePicture.Height)

            ' Create the drawing context to this bitmap (Our canvas image)
            Dim gr As Graphics = Graphics.FromImage(newPicture)

            ' Loop through the pixels
            Dim i, j As Integer
            For i = 0 To thePicture.Width - 1
                For j = 0 To thePicture.Height - 1
                    thePicture.SetPixel(i, j, ColorDialog1.Color)
                Next
            Next

            ' Draw the bitmap onto the screen
            gr.DrawImage(thePicture, 0, 0)
            gr.Dispose()
            thePicture.Dispose()
            Dim oldPicture As Image = PictureBox1.Image
            PictureBox1.Image = newPicture
            oldPicture.Dispose()

        End If
    End Sub

    Private Sub btnImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage.Click
        OpenFileDialog1.Filter = "All File(*.*)|*.jpg;*.bmp;*.gif| jpg (*.jpg)|*.jpg|bmp (*.bmp)|*.bmp|gif (*.gif)|*.gif"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Create an image based on the user selection
            Dim img As Image = Image.FromFile(OpenFileDialog1.FileName)

            ' Set the destination rectangle
            Dim targetX As Integer = 640
            Dim targetY As Integer = 480

            ' Create a "work bitmap"
            Dim bmp As New Bitmap(targetX, targetY, PixelFormat.Format32bppRgb)

            ' Draw using the work bitmap
            Using gr As Graphics = Graphics.FromImage(bmp)

                ' Draw the image onto an object that 
                ' already has the dimensions set for it
                gr.DrawImage(img, New Rectangle(0, 0, targetX, targetY))

            End Using
            img.Dispose()

            ' Set PictureBox1.Image to the bitmap
            PictureBox1.Image = bmp

        End If
    End Sub

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click

        ' The button caption also holds the toggle state. A "Greenscreen" click paints green and
        ' relabels the button so the next click paints blue. Changing these caption strings breaks
        ' the toggle.
        If btnScreen.Text = "Greenscreen" Then
            btnScreen.Text = "Bluescreen"
            ' Fetch the bitmap stored in the picture box
            Dim thePicture As Bitmap = CType(PictureBox1.Image.Clone, Bitmap)

            ' Create a canvas which is of the exact size as the original
            Dim newPicture As New Bitmap(thePicture.Width, thePicture.Height)

            ' Create the drawing context to this bitmap (Our canvas image)
            Dim gr As Graphics = Graphics.FromImage(newPicture)

            ' Loop through the pixels
            Dim i, j As Integer
            For i = 0 To thePicture.Width - 1
                For j = 0 To thePicture.Height - 1
                    ' Fully opaque pure green, with no red or blue.
                    thePicture.SetPixel(i, j, Color.FromArgb(255, 0, 255, 0))
                Next
            Next

            ' Draw the bitmap onto the screen
            gr.DrawImage(thePicture, 0, 0)
            gr.Dispose()
            thePicture.Dispose()
            Dim oldPicture As Image = PictureBox1.Image
            PictureBox1.Image = newPicture
            oldPicture.Dispose()

        Else
            btnScreen.Text = "Greenscreen"
            ' Fetch the bitmap stored in the picture box
            Dim thePicture As Bitmap = CType(PictureBox1.Image.Clone, Bitmap)

            ' Create a canvas which is of the exact size as the original
            Dim newPicture As New Bitmap(thePicture.Width, thePicture.Height)

            ' Create the drawing context to this bitmap (Our canvas image)
            Dim gr As Graphics = Graphics.FromImage(newPicture)

            ' Loop through the pixels
            Dim i, j As Integer
            For i = 0 To thePicture.Width - 1
                For j = 0 To thePicture.Height - 1
                    ' Fully opaque pure blue, with no red or green.
                    thePicture.SetPixel(i, j, Color.FromArgb(255, 0, 0, 255))
                Next
            Next

            ' Draw the bitmap onto the screen
            gr.DrawImage(thePicture, 0, 0)
            gr.Dispose()
            thePicture.Dispose()
            Dim oldPicture As Image = PictureBox1.Image
            PictureBox1.Image = newPicture
            oldPicture.Dispose()

        End If

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim folder As String = dir & "\DoodleIt\temp\"

        ' Any failure, such as a frame file that cannot be deleted, ends the reset at that point
        ' without a message.
        Try
            For Each filename In Directory.GetFiles(folder)
                File.Delete(filename)
            Next filename

            ' Numbering restarts, matching the emptied temp folder.
            frameNumber = 100000

            TrackBar1.Value = 2
            Panel1.Height = TrackBar1.Value + 1
            Panel1.Width = TrackBar1.Value + 1

            Panel1.BackColor = Color.Black

            ' Create a working bitmap
            Dim myBitmap As New Bitmap(PictureBox1.Width, PictureBox1.Height)
            Dim gr As Graphics = Graphics.FromImage(myBitmap)

            ' Loop through the pixels
            Dim i, j As Integer
            For i = 0 To PictureBox1.Width - 1
                For j = 0 To PictureBox1.Height - 1
                    myBitmap.SetPixel(i, j, Color.White)
                Next
            Next

            ' Draw the bitmap onto the screen
            gr.DrawImage(myBitmap, 0, 0)
            PictureBox1.Image = myBitmap

        Catch ex As Exception
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        License.Show()
    End Sub

    Private Sub BuyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    Private Sub AxVideoEdit1_Complete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxVideoEdit1.Complete
        MsgBox("Save/Preview Completed")
        ' The bar is set to full before the form closes.
        frmProgress.ProgressBar1.Value = frmProgress.ProgressBar1.Maximum
        frmProgress.Close()
    End Sub

    Private Sub AxVideoEdit1_Processing(ByVal sender As System.Object, ByVal e As AxVIDEOEDITLib._DVideoEditEvents_ProcessingEvent) Handles AxVideoEdit1.Processing
        ' A zero duration leaves the previous maximum in place.
        If (e.iDuration <> 0) Then
            frmProgress.ProgressBar1.Maximum = CInt(e.iDuration)
        End If
        frmProgress.ProgressBar1.Value = CInt(e.iCurPos)

    End Sub

   
    Private Sub ProfileEditorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileEditorToolStripMenuItem1.Click
        System.Diagnostics.Process.Start(dir & "\DoodleIt\Profiles\WMProEdt.exe")
    End Sub

    Private Sub ProfileEditorHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileEditorHelpToolStripMenuItem.Click
        OpenOnDesktop(dir & "\DoodleIt\Profiles\ProfEdit.chm")
    End Sub

    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        OpenOnDesktop("http://www.vendor.example/doodleithelp.html")
    End Sub

    Private Sub FAQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQToolStripMenuItem.Click
        OpenOnDesktop("http://www.vendor.example/faq.html")
    End Sub

    ''' <summary>
    ''' Hands a document or an address to the desktop. Mono's shell execute cannot open them on
    ''' Unix, so there the address, or the document's real path, goes to xdg-open.
    ''' </summary>
    Private Sub OpenOnDesktop(ByVal target As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", """" & target.Replace("\", "/") & """")
        Else
            System.Diagnostics.Process.Start(target)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Me.Close raises FormClosing, which calls Offers.Show a second time.
        Offers.Show()
        Me.Close()
    End Sub
End Class
