Imports Microsoft.Win32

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
        ' A trial started earlier today.
        Dim key = Registry.CurrentUser.CreateSubKey("Software\Talvenor\GROUND1")
        key.SetValue("Key01", Text.Encoding.Unicode.GetBytes(Today.ToString("yyyyMMdd")))
        key.SetValue("Key02", Text.Encoding.Unicode.GetBytes(Today.AddDays(30).ToString("yyyyMMdd")))
        key.Close()
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button1.PerformClick()) _
          .Answer("試用期間残り:　30 日です") _
          .Answer("ユーザー名・ライセンスキー・スイッチの入力") _
          .Answer("仮ライセンスで起動します") _
          .On("LoginForm1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
    End Sub
End Class
