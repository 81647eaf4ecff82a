Imports Microsoft.Win32

Public Class LoginTests

    Private Shared Function RegText(name As String) As String
        Dim k = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1")
        ' The registry holds the value as bytes, which are decoded as UTF-16 text so Key01 and
        ' Key02 compare as yyyyMMdd strings.
        Return Text.Encoding.Unicode.GetString(CType(k.GetValue(name), Byte()))
    End Function

    ''' <summary>Enter as Windows routes it: key down through PreProcessMessage, then the character.</summary>
    Private Shared Sub PressEnter(box As Control)
        box.Focus()
        ' &H100 and &H102 are WM_KEYDOWN and WM_CHAR, and 13 is the Enter key code.
        Dim down = Message.Create(box.Handle, &H100, New IntPtr(13), IntPtr.Zero)
        Dim character = Message.Create(box.Handle, &H102, New IntPtr(13), IntPtr.Zero)
        ' A True from PreProcessMessage means the key was handled on the way in, as form-level key
        ' handling does, so the character is not delivered again.
        If box.PreProcessMessage(down) OrElse box.PreProcessMessage(character) Then Exit Sub
        ' WndProc is protected, so reflection is the only way to hand the character to the box.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {character})
    End Sub

    <Fact>
    Public Sub FirstStartOpensTrialRefusesWrongKeyAcceptsTrialKeyAndOpensMenu()
        Flow.Fresh()
        Dim focusAfterEnter As String = ""
        Dim ui As New Flow()
        ' The steps are listed in the order the program's dialogs are expected: trial notice,
        ' registration prompt, empty key, wrong key, then the accepted key.
        ui.Answer("試用期間残り:　30 日です") _
            .Answer("ユーザー名・ライセンスキー・スイッチの入力") _
            .Answer("ライセンスキーが入力されていません") _
            .Type("ライセンスキーを入力してください", "WRONG-KEY") _
            .Answer("ライセンスキーが間違っています") _
            .On("ライセンスキーを入力してください", Sub(f) Flow.TypeInto(f, KEY_(0))) _
            .Answer("仮ライセンスキーが入力されています") _
            .On("LoginForm1", Sub(f)
                                  Dim login = DirectCast(f, LoginForm1)
                                  PressEnter(login.TextBox1)
                                  ' ActiveControl is read right after Enter, and the assertion
                                  ' below expects TextBox2, so Enter in TextBox1 moves focus
                                  ' onward.
                                  focusAfterEnter = login.ActiveControl.Name
                                  login.CheckBox1.Checked = True
                                  login.Button1.PerformClick()
                              End Sub) _
            .Answer("ユーザ名が入力されていません") _
            .Type("ユーザー名を入力してください", "山田") _
            .Answer("ライセンスキーは" & "") _
            .Answer("仮ライセンスキーが入力されています") _
            .Answer("ログインデータ省略が選択されています") _
            .On("Form1", Sub(f) Assert.True(f.Visible)) _
            .Run(Sub() Call New LoginForm1().Show())
        Assert.Equal("TextBox2", focusAfterEnter)
        ' Key01 must be today's date and Key02 thirty days later, matching the 30 days in the
        ' first message.
        Assert.Equal(Today.ToString("yyyyMMdd"), RegText("Key01"))
        Assert.Equal(Today.AddDays(30).ToString("yyyyMMdd"), RegText("Key02"))
        Dim n = FreeFile()
        FileOpen(n, Flow.Working, OpenMode.Random)
        Dim user As String = "", skip As Integer
        ' Records 800 and 801 of the working file hold the typed user name and the skip flag set
        ' by CheckBox1.
        FileGet(n, user, 800)
        FileGet(n, skip, 801)
        FileClose(n)
        Assert.Equal("山田", user)
        Assert.Equal(1, skip)
    End Sub

    <Fact>
    Public Sub AfterTheTrialEndedRegistrationClosedWithoutALicenceEndsTheProgram()
        Flow.Fresh()
        ' A trial started 60 days ago has passed its 30 days, so the program asks about the ended
        ' trial before registration.
        Flow.Trial(Today.AddDays(-60))
        Dim program = New Child().On("ユーザー登録情報", "閉じる").Run()
        ' The ended trial's question, user registration, the closing message; then the program ends.
        Assert.Equal({"GROUND1", "ユーザー登録情報", "GROUND1"}, program.Titles)
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class
