Imports System.Reflection

''' <summary>
''' Drives DoodleIt as a person does: Form1 comes from the program's own My.Forms, the mouse moves
''' through the X server (xdotool), and modal windows are answered from a timer.
''' </summary>
Public MustInherit Class Desktop
    Implements IDisposable

    Protected ReadOnly Temp As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DoodleIt", "temp")

    Protected Function StartForm1() As Form1
        Dim main As Form1 = Global.DoodleIt.My.MyProject.Forms.Form1
        main.Show()
        Pump(200)
        Return main
    End Function

    Protected Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Protected Shared Sub Xdotool(ByVal args As String)
        Process.Start("xdotool", args).WaitForExit()
    End Sub

    ''' <summary>Holds the left button down on the canvas from one point to another.</summary>
    Protected Shared Sub Drag(ByVal main As Form1, ByVal from As Point, ByVal [to] As Point)
        Dim a As Point = main.PictureBox1.PointToScreen(from), b As Point = main.PictureBox1.PointToScreen([to])
        Xdotool(String.Format("mousemove {0} {1} mousedown 1", a.X, a.Y))
        For i As Integer = 1 To 10
            Pump(30)
            Xdotool(String.Format("mousemove {0} {1}", a.X + (b.X - a.X) * i \ 10, a.Y + (b.Y - a.Y) * i \ 10))
        Next
        Pump(100)
        Xdotool("mouseup 1")
        Pump(100)
    End Sub

    ''' <summary>Runs a step that opens modal windows, answers each with its OK button, and returns what they said.</summary>
    Protected Shared Function AnswerOK(ByVal [step] As Action) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           said.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                                           If dialog.AcceptButton Is Nothing Then dialog.DialogResult = DialogResult.OK Else dialog.AcceptButton.PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            [step]()
        End Using
        Return said
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
    End Sub
End Class
