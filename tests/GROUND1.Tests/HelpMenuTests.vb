Imports Microsoft.Win32

Public Class HelpMenuTests

    <Fact>
    Public Sub RegistrationRefusesAWrongKeyStoresNothingAndReturnsToTheMenu()
        Flow.Fresh()
        ' The registration test clicks MenuItem3 to reach Form16 and submits a key the form
        ' refuses. After that message is answered, Form16 stays open and Button1602 closes it, so
        ' the last step expects Form1 visible again.
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem3.PerformClick()) _
          .On("Form16:", Sub(f)
                             Dim form16 = DirectCast(f, Form16)
                             form16.TextBox1602.Text = "WRONG-KEY"
                             form16.Button1601.PerformClick()
                         End Sub) _
          .Answer("ライセンスキーが間違っています") _
          .On("Form16:", Sub(f) DirectCast(f, Form16).Button1602.PerformClick()) _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        ' OpenSubKey returns Nothing for a key that does not exist, so this shows a refused key
        ' leaves no registration key under the current user.
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1"))
    End Sub

    <Fact>
    Public Sub VersionInformationShowsTheAssemblysVersionAndReturnsToTheMenu()
        Flow.Fresh()
        Dim shown As String = Nothing
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem17.PerformClick()) _
          .On("Form17:", Sub(f)
                             shown = DirectCast(f, Form17).Label1702.Text
                             DirectCast(f, Form17).Button1701.PerformClick()
                         End Sub) _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        ' Contains rather than Equal lets Label1702 carry other text around the assembly's version
        ' string.
        Assert.Contains(GetType(Form17).Assembly.GetName().Version.ToString(), shown)
    End Sub

    <Fact>
    Public Sub HelpHandsTheHelpFileToTheSystemsViewer()
        Flow.Fresh()
        ' The desktop's opener is replaced by one that notes what it was handed.
        Dim bin = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ground1-tests", "bin")).FullName, noted = Flow.TempFile("opened.txt")
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & noted & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        ' Putting bin first on PATH makes this script found before any system opener, for the rest
        ' of this test process.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim ui As New Flow()
        ' The second Form1 step sleeps half a second so the opener can write its file before the
        ' dialog closes.
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem16.PerformClick()) _
          .On("Form1:", Sub(f) Threading.Thread.Sleep(500)) _
          .Run(Sub() Call New Form1().ShowDialog())
        Dim opened = IO.File.ReadAllText(noted).Trim()
        Assert.Equal(IO.Path.Combine(Application.StartupPath, "GROUND1HELP2026.pdf"), opened)
        ' Checking the %PDF header shows that the path handed over names a real PDF beside the
        ' program, not just a path string.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(opened))
    End Sub
End Class
