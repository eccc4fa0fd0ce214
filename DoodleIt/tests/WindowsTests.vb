''' <summary>
''' Tests of the secondary windows and of the programs Form1 starts. The About, License and Offers
''' checks read default instances from My.Forms after a menu click or a close. The launch checks put
''' shell scripts made by FakeProgram where Form1 looks for the profile editor and the desktop
''' opener, then read the log each script appends to. They rely on a Unix shell, chmod and a
''' colon-separated PATH.
''' </summary>
Public Class WindowsTests
    Inherits Desktop

    Private ReadOnly Profiles As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DoodleIt", "Profiles")

    ''' <summary>Puts a script of the test's own at a program's name; it writes what it was started with.</summary>
    Private Shared Function FakeProgram(ByVal file As String) As String
        Dim log As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo ""$0 $*"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x """ & file & """").WaitForExit()
        Return log
    End Function

    Private Shared Function Started(ByVal log As String, ByVal count As Integer) As String()
        ' The launches may finish after PerformClick returns, so the log is polled up to 50 times
        ' 100 ms, about five seconds, before it is read as it stands.
        For i As Integer = 1 To 50
            If File.ReadAllLines(log).Length >= count Then Exit For
            Pump(100)
        Next
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub AboutShowsTheNameAndVersion()
        Dim main As Form1 = StartForm1()
        main.AboutToolStripMenuItem.PerformClick()
        Dim about As About = Global.DoodleIt.My.MyProject.Forms.About
        Assert.True(about.Visible)
        Assert.Equal("DoodleIt Media Software", about.Label1.Text)
        ' The expected text is built from Form1's assembly version in the same way About_Load
        ' builds it.
        Assert.Equal("Version " & GetType(Form1).Assembly.GetName().Version.ToString(), about.lblVersion.Text)
        about.btnOK.PerformClick()
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub LicenseShowsTheTerms()
        Dim main As Form1 = StartForm1()
        main.LicenseToolStripMenuItem.PerformClick()
        Dim license As License = Global.DoodleIt.My.MyProject.Forms.License
        Assert.True(license.Visible)
        Assert.True(license.txtLicense.ReadOnly)
        Assert.Contains("without warranty of any kind", license.txtLicense.Text)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowShowsOffers()
        Dim main As Form1 = StartForm1()
        ' Closing the main window by itself is expected to bring up the Offers window.
        main.Close()
        Assert.True(Global.DoodleIt.My.MyProject.Forms.Offers.Visible)
        Assert.Contains("www.vendor.example", Global.DoodleIt.My.MyProject.Forms.Offers.Label1.Text)
    End Sub

    <Fact>
    Public Sub ExitShowsOffersAndClosesTheMainWindow()
        Dim main As Form1 = StartForm1()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Global.DoodleIt.My.MyProject.Forms.Offers.Visible)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ProfileEditorStartsTheInstalledProgram()
        Dim program As String = Path.Combine(Profiles, "WMProEdt.exe")
        Directory.CreateDirectory(Profiles)
        ' An installed editor is moved aside and restored in the Finally block, so the fake script
        ' never replaces it for good.
        If File.Exists(program) Then File.Move(program, program & ".kept")
        Try
            Dim log As String = FakeProgram(program)
            StartForm1().ProfileEditorToolStripMenuItem1.PerformClick()
            Assert.Equal({program & " "}, Started(log, 1))
        Finally
            File.Delete(program)
            If File.Exists(program & ".kept") Then File.Move(program & ".kept", program)
        End Try
    End Sub

    <Fact>
    Public Sub HelpItemsGoToTheDesktopOpener()
        Dim bin As String = Path.Combine(Path.GetTempPath(), "doodleit-opener")
        Directory.CreateDirectory(bin)
        Dim log As String = FakeProgram(Path.Combine(bin, "xdg-open"))
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The fake opener's folder is put first in the colon-separated PATH, so it is found before
        ' any real xdg-open; the Finally block restores PATH.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & searchPath)
        Try
            Dim main As Form1 = StartForm1()
            main.VideoHelpToolStripMenuItem.PerformClick()
            main.FAQToolStripMenuItem.PerformClick()
            main.ProfileEditorHelpToolStripMenuItem.PerformClick()
            ' Each log line is cut after the script path, leaving only the argument, and the
            ' results are sorted because the three launches may finish in any order.
            Dim opened As String() = Started(log, 3).Select(Function(line) line.Substring(line.IndexOf(" "c) + 1)).ToArray()
            Array.Sort(opened)
            Assert.Equal({Path.Combine(Profiles, "ProfEdit.chm"), "http://www.vendor.example/doodleithelp.html", "http://www.vendor.example/faq.html"}, opened)
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub
End Class
