Imports Microsoft.VisualBasic.FileSystem
Imports Microsoft.Win32
Public Class LoginForm1
    ''' <summary>
    ''' Only KEY002 and the fields below that are assigned in this class carry state; DateTimeStrZ01
    ''' and DateTimeStrZ02 hold the trial start and end dates, whether computed in StartEndDate or
    ''' parsed in RegReadDATE.
    ''' </summary>
    Private KEY002 As String
    Private DateTimeStrZ01 As DateTime
    Private DateTimeStrZ02 As DateTime
    Private DateTimeStrZ03 As DateTime
    Private DateTimeStrZ04 As DateTime
    Private DateTimeStrZ05 As DateTime
    Private DateTimeStrZ06 As DateTime
    Private LoadingError As Boolean
    Private TimeOver As Boolean
    Private ErrorNo00101 As Boolean
    Private ErrorNo00102 As Boolean
    Private ErrorNo00103 As Boolean
    Private ErrorNo00104 As Boolean
    Private ErrorNo00105 As Boolean
    Private ErrorNo66601 As Boolean
    Private ErrorNo66602 As Boolean
    Private ErrorNo66605 As Boolean
    Private ErrorNo66606 As Boolean
    Private CheckError As Boolean
    Private SecondMake As Boolean
    Private SecondMakeR As Boolean
    Private DateTimeStrX00001 As String
    Private DateTimeStrY00001 As String
    Private Todaysdate01 As DateTime
    Private Todaysdate02 As DateTime
    ''' <summary>
    ''' Set to today's date in Load and compared against DateTimeStrZ02 to get the remaining trial
    ''' days.
    ''' </summary>
    Private DateTimeStr As DateTime
    Private TimeDateALPHA As DateTime

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' KEY_(0) is the key that counts as a provisional licence and KEY_(5) the key that counts
        ' as a full licence; every comparison in this form uses one of these two slots.
        KEY_(0) = "LICENSE_KEY_0"
        KEY_(1) = "LICENSE_KEY_1"
        KEY_(2) = "LICENSE_KEY_2"
        KEY_(3) = "LICENSE_KEY_3"
        KEY_(4) = "LICENSE_KEY_4"
        KEY_(5) = "LICENSE_KEY_5"
        KEY_(6) = "LICENSE_KEY_6"
        KEY_(7) = "LICENSE_KEY_7"
        KEY_(8) = "LICENSE_KEY_8"
        KEY_(9) = "LICENSE_KEY_9"
        Me.Text = "ログイン(建設機械支持地盤照査)"
        '
        '01だけ都度取得する。
        Drive = CurDir()(0)
        Folder = CurDir()
        '
        APPATH = System.Windows.Forms.Application.StartupPath
        '
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        ' The data file is opened in Random mode, so the numbers passed to FileGet and FilePut are
        ' record numbers: 800 holds the user ID, 801 the login-skip flag and 802 the stored key.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' 
        '
        FileGet(filenum, UserID, 800)
        FileGet(filenum, LOGIN, 801)
        Password = ""
        ' On this path record 802 is blanked before the registry check, so the later DataGet reads
        ' back an empty KARIPW unless another branch rewrites record 802.
        FilePut(filenum, Password, 802)
        FileClose(filenum)
        '
        KARIPW = KEY_(0)
        '
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        CheckBox1.AutoCheck = True
        '
        ' **************************************************************************************
        ' Registory PassWord Read Check
        ' **************************************************************************************
        '
        Dim hRegKay As RegistryKey
        ' A missing registry key is treated as a first start: StartEndDate creates the key with a
        ' 30-day window, and control then falls through to the trial check below.
        hRegKay = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1", False)
        If hRegKay Is Nothing Then
            StartEndDate()
            TextBox1.Text = ""
            TextBox2.Text = ""
            CheckBox1.Checked = False
            ' Then Registoryに記載DATEの書込→ログイン時間日付チェックへ
            ' *************************************************************************************
            ' 前回PW記録が仮パスで起動しているか、正規ライセンスが入っているかの確認
            ' さらに日付取得29日以内か、30日経過しているのかの確認、
            ' *************************************************************************************
        Else
            Drive = CurDir()(0)
            Folder = CurDir()
            APPATH = System.Windows.Forms.Application.StartupPath
            savefile = APPATH & "\" & "GROUND1DAT.GRR"
            filenum = FreeFile()
            FileOpen(filenum, savefile, OpenMode.Random)
            ' 
            FileGet(filenum, UserID, 800)
            FileGet(filenum, LOGIN, 801)
            ' When the registry key exists, record 802 is set to the provisional key before the
            ' stored licence is examined.
            Password = KEY_(0)
            FilePut(filenum, Password, 802)
            FileClose(filenum)
            ' RegReadPASS leaves PW2 at 0 only when the key stored in the registry equals KEY_(5).
            RegReadPASS()
            ' A full licence skips the trial-date check entirely by jumping to Loading1, which
            ' fills and locks the fields and opens the main form.
            If PW2 = 0 Then
                TextBox1.Text = UserID
                TextBox2.Text = KEY001
                If LOGIN = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                MsgBox("正規ライセンスで起動します。", MsgBoxStyle.OkOnly, Nothing)
                KARIPW = KEY_(0)
                Drive = CurDir()(0)
                Folder = CurDir()
                APPATH = System.Windows.Forms.Application.StartupPath
                savefile = APPATH & "\" & "GROUND1DAT.GRR"
                filenum = FreeFile()
                FileOpen(filenum, savefile, OpenMode.Random)
                FilePut(filenum, KARIPW, 802)
                FileClose(filenum)
                hRegKay.Close()
                GoTo Loading1
            Else
                ' Without a full licence, RegReadDATE parses both stored dates into DateTimeStrZ01
                ' and DateTimeStrZ02.
                RegReadDATE()
            End If
        End If
        '
        If hRegKay IsNot Nothing Then
            hRegKay.Close()
        End If
        DateTimeStr = Today.Date
        ' Key02 is read again here so that the first-start path, which skipped RegReadDATE, also
        ' gets the end date that StartEndDate has just written.
        Dim Data1 As Byte() = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1", False).GetValue("Key02")
        EndDate = System.Text.Encoding.Unicode.GetString(Data1)
        DateTimeStrZ02 = DateTime.ParseExact(EndDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
        ' DAYS is only shown in the message; DaysFor decides the branch. Both give the same
        ' whole-day count because both values are dates without a time part.
        DAYS = DateDiff("d", DateTimeStr, DateTimeStrZ02)
        DaysFor = (DateTimeStrZ02.Date - DateTimeStr.Date).TotalDays
        '
        If DaysFor < 0 Then
            Msg = MsgBox("試用期間が終了しています正規ライセンスキーを入力してください。", MsgBoxStyle.OkCancel, Nothing)
            ' MsgBox returns 1 for OK and 2 for Cancel; every Msg test in this class relies on
            ' these two values.
            If Msg = 1 Then
                DialogResult = Windows.Forms.DialogResult.OK
                Dim Form16 As Form16 = New Form16()
                Form16.ShowDialog()
                ' The start goes on only when a full licence has now been stored.
                RegReadPASS()
                If PW2 <> 0 Then
                    MsgBox("当プログラムの試用期間が終了しました。試用頂きありがとうございました。", MsgBoxStyle.OkOnly, Nothing)
                    End
                End If
                ' ************************************************
                Me.Hide()
            Else
                MsgBox("当プログラムの試用期間が終了しました。試用頂きありがとうございました。", MsgBoxStyle.OkOnly, Nothing)
                End
            End If
        Else
            Msg = MsgBox("試用期間内です。試用期間残り:　" & DAYS & " 日です", MsgBoxStyle.OkOnly, Nothing)
            ' DataGet loads UserID, LOGIN and KARIPW from the data file for the license branches
            ' that follow.
            DataGet()
        End If
        '
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        CheckBox1.AutoCheck = True
        '
        If LOGIN = 1 Then
            '        仮・正・０１のライセンスキーの確認
            PW1 = String.Compare(Password, KEY_(0))
            PW2 = String.Compare(Password, KEY_(5))
            ' String.Compare returns 0 only for an exact match, so PW1 = 0 means the provisional
            ' key and PW2 = 0 means the full key.
            If PW1 = 0 Then
                TextBox1.Text = UserID
                TextBox2.Text = KARIPW
                If LOGIN = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                MsgBox("仮ライセンスで起動します", MsgBoxStyle.OkOnly, Nothing)
                ' With a provisional key the form stays open with the fields filled, so the user
                ' confirms with Button1.
                GoTo Loading
            Else
                If PW2 = 0 Then
                    MsgBox("正規ライセンスで起動します", MsgBoxStyle.OkOnly, Nothing)
                    Drive = CurDir()(0)
                    Folder = CurDir()
                    APPATH = System.Windows.Forms.Application.StartupPath
                    savefile = APPATH & "\" & "GROUND1DAT.GRR"
                    filenum = FreeFile()
                    ' The full-licence case writes the user ID and login flag back and stores the
                    ' provisional key in record 802, as the registry branch above does.
                    FileOpen(filenum, savefile, OpenMode.Random)
                    '
                    FilePut(filenum, UserID, 800)
                    FilePut(filenum, LOGIN, 801)
                    FilePut(filenum, KEY_(0), 802)
                    FileClose(filenum)
                    TextBox1.Text = UserID
                    TextBox2.Text = KEY001
                    If LOGIN = 1 Then
                        CheckBox1.Checked = True
                    Else
                        CheckBox1.Checked = False
                    End If
                    MsgBox("正規ライセンスで起動します", MsgBoxStyle.OkOnly, Nothing)
                    GoTo Loading1
                Else
                    MsgBox("ライセンスを確認して下さい", MsgBoxStyle.OkOnly, Nothing)
                    ' An empty answer closes the form; any other answer is only checked later,
                    ' when Button1 runs PASSWORDCHECK.
                    Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                    If Password = "" Then
                        MsgBox("ライセンスを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                        Close()
                    End If
                    GoTo Loading
                End If
            End If
        Else
            ' With LOGIN not set, the form is always shown for manual entry, even when the
            ' provisional key is already stored.
            MsgBox("ユーザー名・ライセンスキー・スイッチの入力", MsgBoxStyle.OkOnly, Nothing)
            PW1 = String.Compare(Password, KEY_(0))
            If PW1 = 0 Then
                TextBox1.Text = UserID
                TextBox2.Text = KARIPW
                If LOGIN = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                MsgBox("仮ライセンスで起動します", MsgBoxStyle.OkOnly, Nothing)
            Else
                ' KARIPASS keeps asking until the provisional key is entered, or ends the program
                ' on empty input.
                KARIPASS()
            End If
            GoTo Loading
        End If
        '
Loading1:
        ' Loading1 fills the fields with the full-licence data and disables them, so the user
        ' can't edit them while the form is shown briefly before the main form opens.
        TextBox1.Text = UserID
        TextBox2.Text = KEY001
        CheckBox1.Checked = True
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        CheckBox1.AutoCheck = False
        Me.Show()
        MsgBox("ログイン画面を省略し正規ライセンスで起動します", MsgBoxStyle.OkOnly, "ログイン画面")
        Me.Hide()
        DialogResult = Windows.Forms.DialogResult.OK
        Dim Form1 As Form1 = New Form1()
        ' ShowDialog blocks until Form1 closes; execution then falls into Loading and shows this
        ' form again.
        Form1.ShowDialog()
        '
Loading:
        Me.Show()
        '
    End Sub

    ''' <summary>
    ''' The order matters: USERIDCHECK fixes record 800, PASSWORDCHECK sets PW1 and PW2 for the
    ''' guard below, and LOGINCHECK saves the skip flag only after a known key was entered.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '
        USERIDCHECK()
        PASSWORDCHECK()
        ' When the key prompt ended with empty input, both comparisons are nonzero and the login
        ' stops here without saving the flag or opening Form1.
        If PW1 <> 0 AndAlso PW2 <> 0 Then
            Exit Sub
        End If
        LOGINCHECK()
        '
        Me.Hide()
        DialogResult = Windows.Forms.DialogResult.OK
        Dim Form1 As Form1 = New Form1()
        Form1.ShowDialog()
        '
    End Sub

    ''' <summary>
    ''' Clears the entries without touching the data file; nothing is saved until Button1 runs.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '
        TextBox1.Text = ""
        TextBox2.Text = ""
        CheckBox1.Checked = False
    End Sub
    '
    Private Sub LOGINCHECK()
        '
        LOGIN = CheckBox1.CheckState
        If LOGIN = 1 Then
            Msg = MsgBox("ログインデータ省略が選択されています", MsgBoxStyle.OkCancel, "データ入力省略の確認")
            If Msg = 2 Then
                CheckBox1.Checked = False
            End If
        End If
        ' savefile must already hold the data-file path, which Load or USERIDCHECK sets before
        ' Button1 can call this.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        '
        FilePut(filenum, LOGIN, 801)
        FileClose(filenum)
        '
    End Sub
    '
    Private Sub USERIDCHECK()
        ' The user ID is taken from record 800, not from TextBox1, so the stored name is what the
        ' user is asked to confirm.
        APPATH = System.Windows.Forms.Application.StartupPath
        '
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, UserID, 800)
        If UserID = "" Then
            Msg = MsgBox("ユーザ名が入力されていません", MsgBoxStyle.OkOnly, "ユーザ名入力の確認")
            ' If no name is stored, the user is asked for one; an empty answer closes the form.
            If Msg = 1 Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", )
                TextBox1.Text = UserID
                '
                If UserID = "" Then
                    MsgBox("ユーザー名を入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
            End If
        Else
            Msg = MsgBox("ユーザ名は" & UserID & "です", MsgBoxStyle.OkCancel, "ユーザ名の確認")
            ' Cancel on the confirmation (result 2) asks for a replacement name, which is then
            ' written back to record 800 below.
            If Msg = 2 Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", )
                If UserID = "" Then
                    MsgBox("ユーザー名を入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
                TextBox1.Text = UserID
            End If
        End If
        FilePut(filenum, UserID, 800)
        FileClose(filenum)
    End Sub
    '
    Private Sub PASSWORDCHECK()
        '
        Password = TextBox2.Text
        If Password = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", MsgBoxStyle.OkOnly, "ライセンスキー入力の確認")
            If Msg = 1 Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                If Password = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
            End If
        Else
            '
            Msg = MsgBox("ライセンスキーは" & Password & "です", MsgBoxStyle.OkCancel, "ライセンスキーの確認")
            If Msg = 2 Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                If Password = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
                TextBox2.Text = Password
            End If
            '
        End If
        '
LoadingA:
        ' LoadingA is a retry loop: each wrong key prompts again and jumps back here until a known
        ' key is entered or the answer is empty.
        PW1 = String.Compare(Password, KEY_(0))
        PW2 = String.Compare(Password, KEY_(5))
        ' A provisional match is kept in KARIPW and a full match in KEY001; record 802 then
        ' receives KARIPW in either case, so a full key is not written to the data file here.
        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "仮ライセンスキー入力確認")
            If Msg = 1 Then
                KARIPW = Password
            End If
        Else
            If PW2 = 0 Then
                Msg = MsgBox("正規ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "正規ライセンスキー入力確認")
                If Msg = 1 Then
                    KEY001 = Password
                End If
            Else
                Msg = MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkOnly, "入力ライセンスキーの確認")
                If Msg = 1 Then
                    Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                    If Password = "" Then
                        ' Empty input skips the save and leaves PW1 and PW2 nonzero, which makes
                        ' Button1_Click stop.
                        GoTo LoadingZ1
                    Else
                        '
                        TextBox2.Text = Password
                        GoTo LoadingA
                    End If
                    '
                End If
            End If
        End If
        '
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        '
        FilePut(filenum, KARIPW, 802)
        FileClose(filenum)
LoadingZ1:
    End Sub

    ''' <summary>
    ''' Only the provisional key KEY_(0) is accepted here; the stored key in record 802 is updated
    ''' only after a match.
    ''' </summary>
    Private Sub KARIPASS()
        '
        KARIPW = TextBox2.Text
        If KARIPW = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", MsgBoxStyle.OkOnly, "ライセンスキー入力の確認")
            If Msg = 1 Then
                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                If KARIPW = "" Then
                    Msg = MsgBox("ライセンスキーを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
            End If
        Else
            '
            Msg = MsgBox("ライセンスキーは" & KARIPW & "です", MsgBoxStyle.OkCancel, "ライセンスキーの確認")
            If Msg = 2 Then
                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                If KARIPW = "" Then
                    Msg = MsgBox("ライセンスキーを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    Me.Close()
                End If
                TextBox2.Text = KARIPW
            End If
            '
        End If
        '
LoadingA:
        PW1 = String.Compare(KARIPW, KEY_(0))
        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "仮ライセンスキー入力確認")
            If Msg = 1 Then
            End If
        Else
            Msg = MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkOnly, "入力ライセンスキーの確認")
            If Msg = 1 Then
                '
                PW4 = 2
                PW2 = 1
                PW3 = 0
                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", )
                ' Empty input ends the whole program with End instead of only closing the form.
                If KARIPW = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。", MsgBoxStyle.OkOnly, Nothing)
                    End
                Else
                    '
                    TextBox2.Text = KARIPW
                End If
                GoTo LoadingA
                '
            End If
        End If
        '
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = System.Windows.Forms.Application.StartupPath
        '
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        '
        FilePut(filenum, KARIPW, 802)
        FileClose(filenum)
    End Sub
    '
    ' ***********************************************************
    '
    Private Sub RegReadPASS()
        '
        Dim RegKeyName As String
        Dim Data As Byte()
        Dim hRegKay As RegistryKey
        hRegKay = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1", False)
        RegKeyName = "GROUND1Key"
        Data = hRegKay.GetValue(RegKeyName)
        '
        If Data Is Nothing Then
            KEY001 = "*****"
            GoTo NoKEY
        End If
        '
        KEY001 = System.Text.Encoding.GetEncoding("Unicode").GetString(Data)
        SEIKIPW = KEY001
        '
NoKEY:
        PW2 = String.Compare(KEY001, KEY_(5))
        ' 
    End Sub
    '
    Private Sub RegReadDATE()      'Resistry から前回終了時の日付を読む
        '
        Dim RegKeyName01 As String = "Key01"
        Dim RegKeyName02 As String = "Key02"
        Dim Data01 As Byte()
        Dim Data02 As Byte()
        Dim hRegKay As RegistryKey
        hRegKay = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1", False)
        Data01 = hRegKay.GetValue(RegKeyName01)
        Data02 = hRegKay.GetValue(RegKeyName02)
        ' 
        StartDate = System.Text.Encoding.GetEncoding("Unicode").GetString(Data01)
        EndDate = System.Text.Encoding.GetEncoding("Unicode").GetString(Data02)
        '
        DateTimeStrZ01 = DateTime.ParseExact(StartDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
        DateTimeStrZ02 = DateTime.ParseExact(EndDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
        '
        hRegKay.Close()
    End Sub
    ' *************************************************************************
    Private Sub RegWritePASS()
        ' ここでRESISTRYにPASSを書き込む
        '
        Dim RegKeyName As String = "GROUND1Key"
        Dim hRegKay As RegistryKey
        hRegKay = Registry.CurrentUser.CreateSubKey("Software\Talvenor\GROUND1")
        Dim Data As Byte() = System.Text.Encoding.GetEncoding("Unicode").GetBytes(KEY001)
        hRegKay.SetValue(RegKeyName, Data)
        hRegKay.Close()
    End Sub

    ''' <summary>
    ''' Starts the trial: the end date is the start date plus 30 days, so on the first run Load
    ''' computes DaysFor as 30.
    ''' </summary>
    Private Sub StartEndDate()
        'ここでRESISTRYに試用期間を書き込む
        DateTimeStrZ01 = Today.Date
        DateTimeStrZ02 = DateAdd("d", 30, DateTimeStrZ01)
        StartDate = DateTimeStrZ01.ToString("yyyyMMdd")
        EndDate = DateTimeStrZ02.ToString("yyyyMMdd")
        '  
        Dim Data01 As Byte() = System.Text.Encoding.GetEncoding("Unicode").GetBytes(StartDate)
        Dim Data02 As Byte() = System.Text.Encoding.GetEncoding("Unicode").GetBytes(EndDate)
        Dim hRegKay As RegistryKey
        hRegKay = Registry.CurrentUser.CreateSubKey("Software\Talvenor\GROUND1")
        ' Registry key names ignore letter case, so both SetValue calls write into the same key
        ' that CreateSubKey opened.
        Registry.SetValue("HKEY_CURRENT_USER\Software\Talvenor\GROUND1", "Key01", Data01)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TALVENOR\GROUND1", "Key02", Data02)
        hRegKay.Close()
        '
    End Sub
    '
    Private Sub DataGet()
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = System.Windows.Forms.Application.StartupPath
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' 
        FileGet(filenum, UserID, 800)
        FileGet(filenum, LOGIN, 801)
        FileGet(filenum, KARIPW, 802)
        FileClose(filenum)
    End Sub

    ''' <summary>
    ''' Mirror of DataGet, using the same file path and record numbers.
    ''' </summary>
    Private Sub DataPut()
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = System.Windows.Forms.Application.StartupPath
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' 
        FilePut(filenum, UserID, 800)
        FilePut(filenum, LOGIN, 801)
        FilePut(filenum, KARIPW, 802)
        FileClose(filenum)
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        'エンターキーが押された時、TextBox2にフォーカスを移動する
        If e.KeyChar = ControlChars.Cr Then
            TextBox2.Focus()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        'エンターキーが押された時、CheckBox1にフォーカスを移動する
        If e.KeyChar = ControlChars.Cr Then
            CheckBox1.Focus()
        End If
    End Sub
End Class
