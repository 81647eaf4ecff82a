Imports Microsoft.Win32
''' <summary>
''' ユーザー登録情報. Shows the user (record 800) and the licence state, and stores a full licence
''' key in the registry only when it is the program's full key KEY_(5).
''' </summary>
Public Class Form16

    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ユーザー登録情報"
        APPATH = System.Windows.Forms.Application.StartupPath
        savefile = APPATH & "\" & "GROUND1DAT.GRR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, UserID, 800)
        FileClose(filenum)
        TextBox1601.Text = UserID
        ' Read back as LoginForm1.RegReadPASS reads it.
        Dim hRegKay As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Talvenor\GROUND1", False)
        Dim Data As Byte() = Nothing
        If hRegKay IsNot Nothing Then
            Data = hRegKay.GetValue("GROUND1Key")
            hRegKay.Close()
        End If
        If Data IsNot Nothing AndAlso String.Compare(System.Text.Encoding.GetEncoding("Unicode").GetString(Data), KEY_(5)) = 0 Then
            Label1603.Text = "正規ライセンス登録済み"
        Else
            Label1603.Text = "仮ライセンス（試用期間）"
        End If
    End Sub

    Private Sub Button1601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1601.Click
        Password = TextBox1602.Text
        If Password = "" Then
            MsgBox("ライセンスキーが入力されていません", MsgBoxStyle.OkOnly, "ライセンスキー入力の確認")
            Exit Sub
        End If
        ' Compared as LoginForm1.PASSWORDCHECK compares it.
        PW2 = String.Compare(Password, KEY_(5))
        If PW2 <> 0 Then
            MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkOnly, "入力ライセンスキーの確認")
            Exit Sub
        End If
        KEY001 = Password
        ' Written as LoginForm1.RegWritePASS writes it.
        Dim hRegKay As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Talvenor\GROUND1")
        hRegKay.SetValue("GROUND1Key", System.Text.Encoding.GetEncoding("Unicode").GetBytes(KEY001))
        hRegKay.Close()
        Label1603.Text = "正規ライセンス登録済み"
        MsgBox("正規ライセンスキーを登録しました", MsgBoxStyle.OkOnly, "ユーザー登録")
    End Sub

    Private Sub Button1602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1602.Click
        Me.Close()
    End Sub
End Class
