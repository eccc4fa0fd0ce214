''' <summary>
''' The progress window of a save or preview: Form1's Processing and Complete handlers drive
''' ProgressBar1 and close it.
''' </summary>
Public Class Form2

End Class
