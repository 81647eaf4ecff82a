''' <summary>
''' Checks the ways out of the main screen. Exit asks about saving, and Cancel keeps Form1 open. The
''' login button goes through the trial and licence messages back to the login form. With no project
''' open, the program runs as a separate process and must end with exit code 0.
''' </summary>
Public Class ExitTests

    <Fact>
    Public Sub ExitAsksWhetherToSaveFirst()
        Project.Prepare(2)
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem14.PerformClick()) _
          .Answer("終了時上書き保存しますか", DialogResult.Cancel) _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
    End Sub

    <Fact>
    Public Sub TheLoginButtonBringsBackTheLoginScreen()
        Flow.Fresh()
        Flow.Trial(Today)
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button1.PerformClick()) _
          .Answer("試用期間残り:　30 日です") _
          .Answer("ユーザー名・ライセンスキー・スイッチの入力") _
          .Answer("仮ライセンスで起動します") _
          .On("LoginForm1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
    End Sub

    <Fact>
    Public Sub ExitWithNoProjectOpenEndsTheProgramCleanly()
        Flow.Fresh()
        Flow.Trial(Today)
        ' A user stored by an earlier login, with "skip login next time" on.
        Dim n = FreeFile()
        ' The working file is opened as random records, so the stored user name goes to record 800
        ' and the switch value 1 to record 801 before the program starts.
        FileOpen(n, Flow.Working, OpenMode.Random)
        FilePut(n, "山田", 800)
        FilePut(n, 1, 801)
        FileClose(n)
        Dim program = New Child().On("ログイン(建設機械支持地盤照査)", "OK(&O)") _
                                 .On("建設機械支持地盤照査", "建設機械支持地盤照査", 15, 8) _
                                 .On("Menu PopUp", "Menu PopUp", 20, 152) _
                                 .Run()
        Assert.Contains("建設機械支持地盤照査", program.Titles)
        Assert.Equal(0, program.ExitCode)
        ' Both the exit code and the error stream are checked, because the window titles alone
        ' would not show whether the exit was clean.
        Assert.DoesNotContain("FATAL", program.Errors)
    End Sub
End Class
