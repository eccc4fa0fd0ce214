Imports System.IO

Public Class Save

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        MakeVideo(False)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        MakeVideo(True)
    End Sub

    ''' <summary>
    ''' Puts the recorded frames on the control's timeline and previews it, or saves it to the file
    ''' chosen in Form1's SaveFileDialog1. The frames' six-digit names sort in recording order, and
    ''' each frame lasts one interval of Timer1.
    ''' </summary>
    Private Sub MakeVideo(ByVal toFile As Boolean)
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DoodleIt", "temp")
        Dim frames As String() = Directory.GetFiles(folder)
        Array.Sort(frames, StringComparer.Ordinal)

        Form1.AxVideoEdit1.InitControl()
        For Each frame In frames
            Form1.AxVideoEdit1.AddVideo(frame, 0, Form1.Timer1.Interval / 1000, 0)
        Next frame

        Form1.frmProgress = New Form2
        Form1.frmProgress.Show()
        Dim made As Boolean
        If toFile Then
            made = Form1.AxVideoEdit1.Save(Form1.SaveFileDialog1.FileName)
        Else
            made = Form1.AxVideoEdit1.Preview()
        End If
        If Not made Then
            Form1.frmProgress.Close()
            MsgBox("No video was made: nothing is recorded, or the video could not be written.")
        End If
    End Sub
End Class
