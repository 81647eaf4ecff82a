' Shows and edits the machine and steel-plate load conditions kept in the random-access file
' savefile. Form3_Load reads record 2 into PONP and records 3 to 63 into ConditionTable(0) to
' ConditionTable(60), then picks figures and label texts by the machine type in ConditionTable(0)
' and fills the boxes. Button301_Click checks the boxes in a fixed order and writes each accepted
' value to its record at once. It then derives total load, ground pressures and plate effective
' sizes, rewrites the whole table and, on confirmation, sets NEW3 to 9999 and opens Form1. The
' handlers share module-level state such as filenum, ConditionTable, Msg and NEW3, and each one
' that opens the file closes it on every exit path.
Imports System.Runtime.InteropServices

Public Class Form3

    Inherits System.Windows.Forms.Form
    Dim drawflag As Boolean

    ''' <summary>
    ''' With nIndex GWL_HINSTANCE this returns the instance handle of the given window;
    ''' Button301_Click passes that handle to SetWindowsHookEx as hMod.
    ''' </summary>
    Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" _
       (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr

    ''' <summary>
    ''' Gives the id of the calling thread, so the hook set in Button301_Click watches only this UI
    ''' thread's windows.
    ''' </summary>
    Declare Function GetCurrentThreadId Lib "kernel32.dll" Alias "GetCurrentThreadId" () As Integer

    ''' <summary>
    ''' Installs hook procedure lpfn of kind idHook; a return of 0 means no hook was set, and
    ''' Button301_Click then shows no final prompt.
    ''' </summary>
    Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExA" _
        (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, _
        ByVal dwThreadId As Integer) As Integer

    ''' <summary>
    ''' CBTProc uses this only to move a window to X, Y; with the flags it passes, cx, cy and
    ''' hWndInsertAfter are ignored.
    ''' </summary>
    Declare Function SetWindowPos Lib "user32.dll" Alias "SetWindowPos" _
        (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, _
        ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, _
        ByVal uFlags As Integer) As Integer

    ''' <summary>
    ''' Removes the hook whose handle is in intHookProcHandle; CBTProc calls it on its first
    ''' activation event, so the hook acts once.
    ''' </summary>
    Declare Function UnhookWindowsHookEx Lib "user32.dll" Alias "UnhookWindowsHookEx" _
        (ByVal hhk As Integer) As Integer


    ''' <summary>
    ''' Signature of the CBT hook callback: nCode is the hook event, and for HCBT_ACTIVATE wParam is
    ''' the handle of the window being activated.
    ''' </summary>
    Public Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer


    ''' <summary>
    ''' Index for GetWindowLong that asks for the window's instance handle.
    ''' </summary>
    Public Const GWL_HINSTANCE As Integer = (-6)
    ''' <summary>
    ''' Hook kind for computer-based-training events, which include window activation; HCBT_ACTIVATE
    ''' is the event code for that.
    ''' </summary>
    Private Const WH_CBT As Integer = 5
    Private Const HCBT_ACTIVATE As Integer = 5
    ''' <summary>
    ''' SetWindowPos flags: keep the current size, keep the z-order and do not activate the window;
    ''' CBTProc ORs all three.
    ''' </summary>
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOZORDER As Integer = &H4
    Private Const SWP_NOACTIVATE As Integer = &H10

    ''' <summary>
    ''' Hook handle from SetWindowsHookEx, read back by CBTProc to unhook; 0 means the call failed
    ''' and -1 that the native entry point was missing.
    ''' </summary>
    Dim intHookProcHandle As Integer

    ''' <summary>
    ''' Loads the saved record set and prepares the form; the file is opened and closed inside this
    ''' method, so it is not held open while the form is shown.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title gets the current data name FilenameDir in parentheses.
        Me.Text = "施工機械・敷き鉄板の条件" & "(" & FilenameDir & ")"

        ' FreeFile picks an unused file number; filenum is shared with the other handlers, which
        ' reopen savefile each time.
        filenum = FreeFile()
        '   ** save file OPEN **
        FileOpen(filenum, savefile, OpenMode.Random)

        ' The primary screen size is stored in the shared DISPH and DISPW.
        DISPH = Screen.PrimaryScreen.Bounds.Height
        DISPW = Screen.PrimaryScreen.Bounds.Width

        ' NEW3 = 999 together with NEW2 other than 9999 means basic data is still missing: the
        ' file is closed, this form closes and Form2 is shown modally instead. The box has only an
        ' OK button, so the inner test holds whenever the box is dismissed.
        If NEW3 = 999 And NEW2 <> 9999 Then
            Msg = MsgBox("基本データが未入力です", , "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                FileClose(filenum)
                Me.Close()
                Me.DialogResult = DialogResult.OK
                Dim frm As Form = New Form2()
                frm.ShowDialog()
                Exit Sub
            End If
        End If

        ' ***  テキストボックスの消去　***
        TextBoxCls()

        ' ***  ピクチャーボックス消去　***
        PictureBoxCls()

        '   ** 工法項目の呼び出し **
        FileGet(filenum, PONP, 2)

        '   ** 計算項目の呼び出し **
        For I = 0 To 60
            ' ConditionTable(I) comes from record I + 3, so index 0 is record 3 and index 60
            ' record 63; record 2 above holds PONP, and Button301_Click writes back with the same
            ' mapping.
            J = I + 3
            FileGet(filenum, ConditionTable(I), J)
        Next I

        ' The file is closed before any figure is loaded, so an exception from Image.FromFile
        ' below leaves no file open.
        FileClose(filenum)

        ' ***  トラッククレーン・クローラクレーン・アウトリガー式・履帯式の場合　***
        Select Case ConditionTable(0)
            ' ConditionTable(0) is the machine type 1 to 5. It picks both the figures and the label
            ' texts. Figures are read from the exe's folder.
            Case 1
                GRAPPATH1 = Application.StartupPath & "\Fig-1.bmp"
                GRAPPATH2 = Application.StartupPath & "\Fig-2.bmp"
            Case 2
                GRAPPATH1 = Application.StartupPath & "\Fig-10.bmp"
                GRAPPATH2 = Application.StartupPath & "\Fig-11.bmp"
            Case 3
                GRAPPATH1 = Application.StartupPath & "\Fig-19.bmp"
                GRAPPATH2 = Application.StartupPath & "\Fig-20.bmp"
            Case 4
                GRAPPATH1 = Application.StartupPath & "\Fig-8.bmp"
                GRAPPATH2 = Application.StartupPath & "\Fig-9.bmp"
            Case 5
                GRAPPATH1 = Application.StartupPath & "\Fig-26.bmp"
                GRAPPATH2 = Application.StartupPath & "\Fig-27.bmp"
        End Select

        ' Type 5 loads no figures, so both picture boxes keep whatever image they already had.
        If ConditionTable(0) <> 5 Then
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            PictureBox301.SizeMode = PictureBoxSizeMode.StretchImage
            ' Replace turns each backslash into the platform's separator, so the same path also
            ' resolves where the separator is '/'.
            PictureBox1.Image = Image.FromFile(GRAPPATH1.Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox301.Image = Image.FromFile(GRAPPATH2.Replace("\", IO.Path.DirectorySeparatorChar))
        End If

        ' Only the first five rows differ by type (the two side lengths, the machine weight, T1
        ' and T2); the rows for T3, ΣW, P, i and θ read the same for every type.
        Select Case ConditionTable(0)
            Case 1
                Label402.Text = "クローラ短辺長　　　　Ｂ (m)"
                Label403.Text = "クローラ長辺長　　　　Ｌ (m)"
                Label2.Text = "クレーン自重　　　　　Ｗ (kN)"
                Label4.Text = "吊り荷重　　　　　　　T1 (kN)"
                Label5.Text = "吊り金具他　　　　　　T2 (kN)"
                Label6.Text = "その他荷重　　　　　　T3 (kN)"
                Label7.Text = "全重量　　　　　　　 ΣW (kN)"
                Label404.Text = "最大接地圧　　　　　　Ｐ (kN/m2)"
                Label405.Text = "衝撃係数　　　　　　　ｉ"
                Label1.Text = "荷重分散角度　　　　　θ (度)"
            Case 2
                Label402.Text = "アウトリガフロート短辺長    Ｂ (m)"
                Label403.Text = "アウトリガフロート長辺長　　Ｌ (m)"
                Label2.Text = "クレーン自重　　　　　Ｗ (kN)"
                Label4.Text = "吊り荷重　　　　　　　T1 (kN)"
                Label5.Text = "吊り金具他　　　　　　T2 (kN)"
                Label6.Text = "その他荷重　　　　　　T3 (kN)"
                Label7.Text = "全重量　　　　　　　 ΣW (kN)"
                Label404.Text = "最大接地圧　　　　　　Ｐ (kN/m2)"
                Label405.Text = "衝撃係数　　　　　　　　　　ｉ"
                Label1.Text = "荷重分散角度　　　　　θ (度)"
            Case 3
                Label402.Text = "三点支持機クローラ短辺長　Ｂ (m)"
                Label403.Text = "三点支持機クローラ長辺長　Ｌ (m)"
                Label2.Text = "三点支持機重量　　　　Ｗ (kN)"
                Label4.Text = "リーダ等　　　　　　　T1 (kN)"
                Label5.Text = "オーガ他　　　　　　　T2 (kN)"
                Label6.Text = "その他荷重　　　　　　T3 (kN)"
                Label7.Text = "全重量　　　　　　　 ΣW (kN)"
                Label404.Text = "最大接地圧　　　　　　Ｐ (kN/m2)"
                Label405.Text = "衝撃係数　　　　　　　ｉ"
                Label1.Text = "荷重分散角度　　　　　θ (度)"
            Case 4
                Label402.Text = "杭打機短辺長　        Ｂ (m)"
                Label403.Text = "杭打機長辺長　        Ｌ (m)"
                Label2.Text = "杭打機重量　　　　　　Ｗ (kN)"
                Label4.Text = "押込み・引抜き力　　　T1 (kN)"
                Label5.Text = "定規鉄板等　　　　　　T2 (kN)"
                Label6.Text = "その他荷重　　　　　　T3 (kN)"
                Label7.Text = "全重量　　　　　　　 ΣW (kN)"
                Label404.Text = "最大接地圧　　　　　　Ｐ (kN/m2)"
                Label405.Text = "衝撃係数　　　　　　　ｉ"
                Label1.Text = "荷重分散角度　　　　　θ (度)"
            Case 5
                Label402.Text = "履帯短辺長　　　　　　Ｂ (m)"
                Label403.Text = "履帯長辺長　　　　　　Ｌ (m)"
                Label2.Text = "機械自重　　　　　　　Ｗ (kN)"
                Label4.Text = "吊り荷重　　　　　　　T1 (kN)"
                Label5.Text = "吊り金具他　　　　　　T2 (kN)"
                Label6.Text = "その他荷重　　　　　　T3 (kN)"
                Label7.Text = "全重量　　　　　　　 ΣW (kN)"
                Label404.Text = "最大接地圧　　　　　　Ｐ (kN/m2)"
                Label405.Text = "衝撃係数　　　　　　　ｉ"
                Label1.Text = "荷重分散角度　　　　　θ (度)"
        End Select

        ' ***  新規入力　***
        ' ***  前回入力したデータを表示　***
        ' ** 工法タイトルの指定 **
        TextBox301.Text = PONP

        '   ** 施工機械寸法の指定 **
        TextBox402.Text = Format(ConditionTable(6), "###,##0.000")
        TextBox403.Text = Format(ConditionTable(7), "###,##0.000")
        ' Indices 31 to 34 are W, T1, T2 and T3, and index 35 is their sum ΣW, which is only shown
        ' and never typed.
        TextBox2.Text = Format(ConditionTable(31), "###,##0.000")
        TextBox3.Text = Format(ConditionTable(32), "###,##0.000")
        TextBox4.Text = Format(ConditionTable(33), "###,##0.000")
        TextBox5.Text = Format(ConditionTable(34), "###,##0.000")
        ' TextBox6 is display-only: it is left disabled and grey, and Button301_Click refreshes it
        ' from index 35.
        TextBox6.BackColor = Color.White
        TextBox6.Enabled = True
        TextBox6.Text = Format(ConditionTable(35), "###,##0.000")
        TextBox6.Enabled = False
        TextBox6.BackColor = Color.DarkGray

        '   ** 敷鉄板データの指定 **
        If ConditionTable(4) = 1 Then
            ' ConditionTable(4) = 1 means the maximum ground pressure in index 8 is computed by
            ' Button301_Click, so its box is disabled; any other value lets the user type it.
            TextBox404.Text = Format(ConditionTable(8), "###,##0.000")
            TextBox404.Enabled = False
            TextBox404.BackColor = Color.DarkGray
        Else
            TextBox404.BackColor = Color.White
            TextBox404.Enabled = True
            TextBox404.Text = Format(ConditionTable(8), "###,##0.000")
        End If
        ' Index 10 is neither shown nor edited on this form; it only passes through the full read
        ' and write of the table.
        TextBox405.Text = Format(ConditionTable(9), "###,##0.000")
        TextBox406.Text = Format(ConditionTable(11), "###,##0.000")
        TextBox407.Text = Format(ConditionTable(12), "###,##0.000")
        TextBox408.Text = Format(ConditionTable(13), "###,##0.000")
        ' The deformation modulus is shown without decimals, e.g. 200,000,000.
        TextBox409.Text = Format(ConditionTable(14), "###,###,###,##0")
        TextBox410.Text = Format(ConditionTable(15), "###,##0.000")

        '   ** 敷鉄板載荷有効寸法 **
        TextBox21.Text = Format(ConditionTable(16), "###,##0.000")
        TextBox401.Text = Format(ConditionTable(17), "###,##0.000")
        ' ConditionTable(3) = 1 means the area rate and the loaded width and length are derived, so
        ' their boxes are read-only.
        If ConditionTable(3) = 1 Then
            TextBox410.BackColor = Color.DarkGray
            TextBox410.ReadOnly = True
            TextBox21.BackColor = Color.DarkGray
            TextBox21.ReadOnly = True
            TextBox401.BackColor = Color.DarkGray
            TextBox401.ReadOnly = True
        Else
            TextBox410.BackColor = Color.White
            TextBox410.ReadOnly = False
            TextBox21.BackColor = Color.White
            TextBox21.ReadOnly = False
            TextBox401.BackColor = Color.White
            TextBox401.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Checks the boxes top to bottom and stops at the first refused value. Values accepted before
    ''' that point are already written to their records and kept in ConditionTable. A Yes to any
    ''' "correct it?" question also stops the save, while No keeps the unusual value.
    ''' </summary>
    Private Sub Button301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button301.Click

        ' The file stays open through all the checks; every Exit Sub below is preceded by
        ' FileClose, so filenum is released on each path.
        filenum = FreeFile()
        '   ** save file OPEN **
        FileOpen(filenum, savefile, OpenMode.Random)

        '   ** PICTUREBOXCLS **
        PictureBoxCls()

        '   ** 工法タイトルの入力 **
        '   ** ポンプタイトル必須入力 **
        If TextBox301.Text = "" Then
            Msg = MsgBox("施工機械名称が未入力です", , "施工機械名称未入力")
            FileClose(filenum)
            Exit Sub
        End If
        ' An empty name is the only check on PONP; it is written to record 2 at once.
        PONP = TextBox301.Text

        '   ** PONP save file **
        FilePut(filenum, PONP, 2)

        '   ** 施工機械寸法の入力 **
        '   ** ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ短辺長必須入力ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ短辺長 **
        If TextBox402.Text = "" Then
            ' Messages name the field as it is labelled for the machine type; a type outside 1 to
            ' 5 still closes the file and exits, only without a message.
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ短辺長が未入力です", , "クローラ短辺長入力ミス")
                Case 2
                    Msg = MsgBox("アウトリガフロート短辺長が未入力です", , "アウトリガフロート短辺長入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機クローラ短辺長が未入力です", , "三点支持機クローラ短辺長入力ミス")
                Case 4
                    Msg = MsgBox("杭打機短辺長が未入力です", , "杭打機短辺長入力ミス")
                Case 5
                    Msg = MsgBox("履帯短辺長が未入力です", , "履帯短辺長入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        ' The KeyPress filter lets only digits, "." and backspace be typed into this box. A text
        ' that is no number, such as ".", gives 0, which the check below rejects.
        Double.TryParse(TextBox402.Text, ConditionTable(6))
        ' Zero or a negative side length is refused, which keeps the later divisions by B × L away
        ' from a zero divisor.
        If ConditionTable(6) <= 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ短辺長は+で入力です", , "クローラ短辺長入力ミス")
                Case 2
                    Msg = MsgBox("アウトリガフロート短辺長は+で入力です", , "アウトリガフロート短辺長入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機クローラ短辺長は+で入力です", , "三点支持機クローラ短辺長入力ミス")
                Case 4
                    Msg = MsgBox("杭打機短辺長は+で入力です", , "杭打機短辺長入力ミス")
                Case 5
                    Msg = MsgBox("履帯短辺長は+で入力です", , "履帯短辺長入力ミス")

            End Select
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ短辺長任意入力確認入力ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ短辺長 **
        If ConditionTable(6) > 2 Then
            ' Above 2 m the value is only queried: Yes means the user wants to correct it and the
            ' save stops, No accepts it and it is written to record 9.
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ短辺長はが２ｍ以上ですが修正しますか？", vbYesNo, _
                        "クローラ短辺長の確認")
                Case 2
                    Msg = MsgBox("アウトリガフロート短辺長が２ｍ以上ですが修正しますか？", vbYesNo, _
                        "アウトリガフロート短辺長の確認")
                Case 3
                    Msg = MsgBox("三点支持機クローラ短辺長が２ｍ以上ですが修正しますか？", vbYesNo, _
                        "三点支持機クローラ短辺長の確認")
                Case 4
                    Msg = MsgBox("杭打機短辺長が２ｍ以上ですが修正しますか？", vbYesNo, _
                        "杭打機短辺長の確認")
                Case 5
                    Msg = MsgBox("履帯短辺長が２ｍ以上ですが修正しますか？", vbYesNo, _
                        "履帯短辺長の確認")
            End Select
            If Msg = vbYes Then
                FileClose(filenum)
                Exit Sub
            End If
        End If

        '   ** ConditionTable(6) save file **
        FilePut(filenum, ConditionTable(6), 9)


        '   ** ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ長辺長必須入力ｱｳﾄﾘｶﾞｰﾌﾛｰﾄ長辺長 **
        If TextBox403.Text = "" Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ長辺長が未入力です", , "クローラ長辺長入力ミス")
                Case 2
                    Msg = MsgBox("アウトリガフロート長辺長が未入力です", , "アウトリガフロート長辺長入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機クローラ長辺長が未入力です", , "三点支持機クローラ長辺長入力ミス")
                Case 4
                    Msg = MsgBox("杭打機長辺長が未入力です", , "杭打機長辺長入力ミス")
                Case 5
                    Msg = MsgBox("履帯長辺長が未入力です", , "履帯長辺長入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        Double.TryParse(TextBox403.Text, ConditionTable(7))
        If ConditionTable(7) <= 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ長辺長は+で入力です", , "クローラ長辺長入力ミス")
                Case 2
                    Msg = MsgBox("アウトリガフロート長辺長は+で入力です", , "アウトリガフロート長辺長入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機クローラ長辺長は+で入力です", , "三点支持機クローラ長辺長入力ミス")
                Case 4
                    Msg = MsgBox("杭打機長辺長は+で入力です", , "杭打機長辺長入力ミス")
                Case 5
                    Msg = MsgBox("履帯長辺長は+で入力です", , "履帯長辺長入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        ' The same query applies to L above 12 m; the accepted value goes to record 10.
        If ConditionTable(7) > 12 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クローラ長辺長はが12ｍ以上ですが修正しますか？", vbYesNo, _
                        "クローラ長辺長の確認")
                Case 2
                    Msg = MsgBox("アウトリガフロート長辺長が12ｍ以上ですが修正しますか？", vbYesNo, _
                        "アウトリガフロート長辺長の確認")
                Case 3
                    Msg = MsgBox("三点支持機クローラ長辺長が12ｍ以上ですが修正しますか？", vbYesNo, _
                        "三点支持機クローラ長辺長の確認")
                Case 4
                    Msg = MsgBox("杭打機長辺長が12ｍ以上ですが修正しますか？", vbYesNo, _
                        "杭打機長辺長の確認")
                Case 5
                    Msg = MsgBox("履帯長辺長が12ｍ以上ですが修正しますか？", vbYesNo, _
                        "履帯長辺長の確認")
            End Select
            If Msg = vbYes Then
                FileClose(filenum)
                Exit Sub
            End If
        End If

        '   ** ConditionTable(7) save file **
        FilePut(filenum, ConditionTable(7), 10)

        '   ** ｸﾚｰﾝ自重必須入力クレーン自重 **
        If TextBox2.Text = "" Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クレーン自重が未入力です", , "クレーン自重入力ミス")
                Case 2
                    Msg = MsgBox("クレーン自重が未入力です", , "クレーン自重入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機重量が未入力です", , "三点支持機重量入力ミス")
                Case 4
                    Msg = MsgBox("杭打機重量が未入力です", , "杭打機重量入力ミス")
                Case 5
                    Msg = MsgBox("機械自重が未入力です", , "機械自重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        Double.TryParse(TextBox2.Text, ConditionTable(31))
        ' W must be above zero, while T1, T2 and T3 below only need to be non-negative, so 0
        ' passes for them.
        If ConditionTable(31) <= 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("クレーン自重は+で入力です", , "クレーン自重入力ミス")
                Case 2
                    Msg = MsgBox("クレーン自重は+で入力です", , "クレーン自重入力ミス")
                Case 3
                    Msg = MsgBox("三点支持機重量は+で入力です", , "三点支持機重量入力ミス")
                Case 4
                    Msg = MsgBox("杭打機重量+で入力です", , "杭打機重量入力ミス")
                Case 5
                    Msg = MsgBox("機械自重は+で入力です", , "機械自重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(31) save file **
        FilePut(filenum, ConditionTable(31), 34)

        '   ** 吊り荷重必須入力吊り荷重 **
        If TextBox3.Text = "" Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("吊り荷重が未入力です", , "吊り荷重入力ミス")
                Case 2
                    Msg = MsgBox("吊り荷重が未入力です", , "吊り荷重入力ミス")
                Case 3
                    Msg = MsgBox("リーダ等重量が未入力です", , "リーダ等重量入力ミス")
                Case 4
                    Msg = MsgBox("押込み・引抜き力が未入力です", , "押込み・抜き力入力ミス")
                Case 5
                    Msg = MsgBox("吊り荷重が未入力です", , "吊り荷重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        Double.TryParse(TextBox3.Text, ConditionTable(32))
        If ConditionTable(32) < 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("吊り荷重は+で入力です", , "吊り荷重入力ミス")
                Case 2
                    Msg = MsgBox("吊り荷重は+で入力です", , "吊り荷重入力ミス")
                Case 3
                    Msg = MsgBox("リーダ等重量は+で入力です", , "リーダ等重量入力ミス")
                Case 4
                    Msg = MsgBox("押込み・引抜き力は+で入力です", , "押込み・引抜き力入力ミス")
                Case 5
                    Msg = MsgBox("吊り荷重は+で入力です", , "吊り荷重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(32) save file **
        FilePut(filenum, ConditionTable(32), 35)

        '   ** 吊り金具他必須入力吊り金具他 **
        If TextBox4.Text = "" Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("吊り金具他が未入力です", , "吊り金具他入力ミス")
                Case 2
                    Msg = MsgBox("吊り金具他が未入力です", , "吊り金具他入力ミス")
                Case 3
                    Msg = MsgBox("オーガ他が未入力です", , "オーガ他入力ミス")
                Case 4
                    Msg = MsgBox("定規鉄板等が未入力です", , "定規鉄板等入力ミス")
                Case 5
                    Msg = MsgBox("吊り金具他が未入力です", , "吊り金具他入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        Double.TryParse(TextBox4.Text, ConditionTable(33))
        If ConditionTable(33) < 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("吊り金具他は+で入力です", , "吊り金具他入力ミス")
                Case 2
                    Msg = MsgBox("吊り金具他は+で入力です", , "吊り金具他入力ミス")
                Case 3
                    Msg = MsgBox("オーガ他は+で入力です", , "オーガ他入力ミス")
                Case 4
                    Msg = MsgBox("定規鉄板等は+で入力です", , "定規鉄板等入力ミス")
                Case 5
                    Msg = MsgBox("吊り金具他は+で入力です", , "吊り金具他入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(33) save file **
        FilePut(filenum, ConditionTable(33), 36)

        '   ** その他荷重必須入力その他荷重 **
        If TextBox5.Text = "" Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("その他荷重が未入力です", , "その他荷重入力ミス")
                Case 2
                    Msg = MsgBox("その他荷重が未入力です", , "その他荷重入力ミス")
                Case 3
                    Msg = MsgBox("その他荷重が未入力です", , "その他荷重入力ミス")
                Case 4
                    Msg = MsgBox("その他荷重が未入力です", , "その他荷重入力ミス")
                Case 5
                    Msg = MsgBox("その他荷重が未入力です", , "その他荷重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        Double.TryParse(TextBox5.Text, ConditionTable(34))
        If ConditionTable(34) < 0 Then
            Select Case ConditionTable(0)
                Case 1
                    Msg = MsgBox("その他荷重は+で入力です", , "その他荷重入力ミス")
                Case 2
                    Msg = MsgBox("その他荷重は+で入力です", , "その他荷重入力ミス")
                Case 3
                    Msg = MsgBox("その他荷重は+で入力です", , "その他荷重入力ミス")
                Case 4
                    Msg = MsgBox("その他荷重は+で入力です", , "その他荷重入力ミス")
                Case 5
                    Msg = MsgBox("その他荷重は+で入力です", , "その他荷重入力ミス")
            End Select
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(34) save file **
        FilePut(filenum, ConditionTable(34), 37)
        ' ΣW = W + T1 + T2 + T3, e.g. 300 + 80 + 10 + 10 = 400.
        ConditionTable(35) = ConditionTable(31) + ConditionTable(32) + ConditionTable(33) + ConditionTable(34)
        ' Index 36 is the mean pressure over B × L, halved for every type except 4. With ΣW = 400,
        ' B = 1 and L = 5 it is 0.5 × 400 / 5 = 40, or 80 for type 4.
        If ConditionTable(0) = 4 Then
            ConditionTable(36) = Math.Round(ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
        Else
            ConditionTable(36) = Math.Round(0.5 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
        End If
        ' In computed mode the candidates 37, 38 and 39 are worked out per machine type. The
        ' largest becomes the maximum ground pressure 40 and is copied to ConditionTable(8), and 45
        ' records which candidate won (2, 3 or 4).
        If ConditionTable(4) = 1 Then
            ' ΣW is refreshed on screen only in this branch; in manual mode TextBox6 keeps the
            ' value shown at load.
            TextBox6.BackColor = Color.White
            TextBox6.Enabled = True
            TextBox6.Text = Format(ConditionTable(35), "###,##0.000")
            TextBox6.Enabled = False
            TextBox6.BackColor = Color.DarkGray
            ' For type 1 with the numbers above: 37 = 0.75 × 400 / 5 = 60, 38 = 0.5 × 400 / 3.75 ×
            ' 2 = 106.667 and 39 = 0.7 × 400 / 4.5 × 2 = 124.444.
            Select Case ConditionTable(0)
                Case 1
                    ConditionTable(37) = Math.Round(0.75 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(38) = Math.Round(0.5 * ConditionTable(35) / (0.75 * ConditionTable(6) * ConditionTable(7)) * 2, 3)
                    ConditionTable(39) = Math.Round(0.7 * ConditionTable(35) / (0.9 * ConditionTable(6) * ConditionTable(7)) * 2, 3)
                Case 2
                    ConditionTable(37) = Math.Round(0.375 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(38) = Math.Round(0.375 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(39) = Math.Round(0.7 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                Case 3
                    ConditionTable(37) = Math.Round(0.5 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(38) = Math.Round(0.5 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(39) = Math.Round(0.5 * ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                Case 4
                    ConditionTable(37) = Math.Round(ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(38) = Math.Round(ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                    ConditionTable(39) = Math.Round(ConditionTable(35) / (ConditionTable(6) * ConditionTable(7)), 3)
                Case 5
                    ConditionTable(37) = 0
                    ConditionTable(38) = 0
                    ConditionTable(39) = 0
            End Select
            ' 39 wins only when it is strictly larger than 38, and 37 only when 40 is strictly
            ' smaller, so ties keep the earlier pick: equal 38 and 39 give 45 = 3. In the example
            ' 124.444 wins with 45 = 4. Type 5 leaves all three at 0, giving 40 = 0 and 45 = 3.
            If ConditionTable(39) > ConditionTable(38) Then
                ConditionTable(40) = ConditionTable(39)
                ConditionTable(45) = 4
            Else
                ConditionTable(40) = ConditionTable(38)
                ConditionTable(45) = 3
            End If
            If ConditionTable(40) < ConditionTable(37) Then
                ConditionTable(40) = ConditionTable(37)
                ConditionTable(45) = 2
            End If
            ' The winner replaces index 8, which is shown in TextBox404 and written to record 11,
            ' and 36 to 40 go to records 39 to 43. Index 45 is written only by the full save at
            ' the end.
            ConditionTable(8) = ConditionTable(40)
            '   ** ConditionTable(8) save file **
            FilePut(filenum, ConditionTable(8), 11)
            FilePut(filenum, ConditionTable(36), 39)
            FilePut(filenum, ConditionTable(37), 40)
            FilePut(filenum, ConditionTable(38), 41)
            FilePut(filenum, ConditionTable(39), 42)
            FilePut(filenum, ConditionTable(40), 43)
        Else
            '   ** 機械をベースにした短辺長必須入力最大接地圧 **
            ANS1 = TextBox404.Text
            ' A typed pressure must be present and numeric; a negative value is refused, and one
            ' above 1000 kN/m2 is only queried.
            If TextBox404.Text = "" Then
                Msg = MsgBox("最大接地圧が未入力です", , "最大接地圧入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf Double.TryParse(ANS1, ConditionTable(8)) = True Then
                If ConditionTable(8) < 0 Then
                    Msg = MsgBox("最大接地圧は+で入力です", , "最大接地圧の入力ミス")
                    FileClose(filenum)
                    Exit Sub
                ElseIf ConditionTable(8) > 1000 Then
                    Msg = MsgBox("最大接地圧が１０００kN/m2以上ですが修正しますか？", vbYesNo, _
                        "最大接地圧の確認")
                    If Msg = vbYes Then
                        FileClose(filenum)
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("最大接地圧は数値を入力してください", , "最大接地圧の数値入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            ' In manual mode the single entered pressure stands for the mean and for every
            ' candidate 36 to 40, and index 45 keeps its earlier value.
            ConditionTable(36) = ConditionTable(8)
            ConditionTable(37) = ConditionTable(8)
            ConditionTable(38) = ConditionTable(8)
            ConditionTable(39) = ConditionTable(8)
            ConditionTable(40) = ConditionTable(8)
            '   ** ConditionTable(8) save file **
            FilePut(filenum, ConditionTable(8), 11)
            FilePut(filenum, ConditionTable(36), 39)
            FilePut(filenum, ConditionTable(37), 40)
            FilePut(filenum, ConditionTable(38), 41)
            FilePut(filenum, ConditionTable(39), 42)
            FilePut(filenum, ConditionTable(40), 43)
        End If


        ' TextBox404 is rewritten from index 8, so a computed or typed pressure appears with three
        ' decimals.
        If ConditionTable(4) = 1 Then
            TextBox404.Text = Format(ConditionTable(8), "###,##0.000")
            TextBox404.Enabled = False
            TextBox404.BackColor = Color.DarkGray
        Else
            TextBox404.BackColor = Color.White
            TextBox404.Enabled = True
            TextBox404.Text = Format(ConditionTable(8), "###,##0.000")
        End If

        '   ** 衝撃係数必須入力衝撃係数 **
        ANS1 = TextBox405.Text
        ' Impact factor i: a negative value is refused and one above 1 is only queried; the
        ' accepted value goes to record 12.
        If TextBox405.Text = "" Then
            Msg = MsgBox("衝撃係数が未入力です", , "衝撃係数入力ミス")
            FileClose(filenum)
            Exit Sub
        ElseIf Double.TryParse(ANS1, ConditionTable(9)) = True Then
            If ConditionTable(9) < 0 Then
                Msg = MsgBox("衝撃係数は+で入力です", , "衝撃係数の入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf ConditionTable(9) > 1 Then
                Msg = MsgBox("衝撃係数が１.０以上ですが修正しますか？", vbYesNo, _
                    "衝撃係数の確認")
                If Msg = vbYes Then
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        Else
            MsgBox("衝撃係数は数値を入力してください", , "衝撃係数の数値入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(9) save file **
        FilePut(filenum, ConditionTable(9), 12)

        '   ** 敷鉄板の厚さ必須入力敷鉄板の厚さ **
        ANS1 = TextBox406.Text
        ' Thickness is compared with exactly 22 and 25, so any other value, e.g. 22.5, brings up
        ' the query; index 11 later chooses the 22 mm rate scaling.
        If TextBox406.Text = "" Then
            Msg = MsgBox("敷鉄板の厚さが未入力です", , "敷鉄板の厚さ入力ミス")
            FileClose(filenum)
            Exit Sub
        ElseIf Double.TryParse(ANS1, ConditionTable(11)) = True Then
            If ConditionTable(11) < 0 Then
                Msg = MsgBox("敷鉄板の厚さは+で入力です", , "敷鉄板の厚さの入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf ConditionTable(11) <> 22 And ConditionTable(11) <> 25 Then
                Msg = MsgBox("敷鉄板の厚さが ２２mm or ２５mm 以外ですが修正しますか？", vbYesNo, _
                    "敷鉄板の厚さの確認")
                If Msg = vbYes Then
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        Else
            MsgBox("敷鉄板の厚さは数値を入力してください", , "敷鉄板の厚さの数値入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(11) save file **
        FilePut(filenum, ConditionTable(11), 14)

        '   ** 敷鉄板の短辺長必須入力敷鉄板の短辺長 **
        ANS1 = TextBox407.Text
        If TextBox407.Text = "" Then
            Msg = MsgBox("敷鉄板の短辺長が未入力です", , "敷鉄板の短辺長入力ミス")
            FileClose(filenum)
            Exit Sub
        ElseIf Double.TryParse(ANS1, ConditionTable(12)) = True Then
            If ConditionTable(12) < 0 Then
                Msg = MsgBox("敷鉄板の短辺長は+で入力です", , "敷鉄板の短辺長の入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf ConditionTable(12) > 3.048 Then
                Msg = MsgBox("敷鉄板の短辺長が3.048ｍ以上ですが修正しますか？", vbYesNo, _
                    "敷鉄板の短辺長の確認")
                If Msg = vbYes Then
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        Else
            MsgBox("敷鉄板の短辺長は数値を入力してください", , "敷鉄板の短辺長の数値入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(12) save file **
        FilePut(filenum, ConditionTable(12), 15)

        '   ** 敷鉄板の長辺長必須入力敷鉄板の長辺長 **
        ANS1 = TextBox408.Text
        If TextBox408.Text = "" Then
            Msg = MsgBox("敷鉄板の長辺長が未入力です", , "敷鉄板の長辺長入力ミス")
            FileClose(filenum)
            Exit Sub
        ElseIf Double.TryParse(ANS1, ConditionTable(13)) = True Then
            If ConditionTable(13) < 0 Then
                Msg = MsgBox("敷鉄板の長辺長は+で入力です", , "敷鉄板の長辺長の入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf ConditionTable(13) > 6.096 Then
                Msg = MsgBox("敷鉄板の長辺長が6.096ｍ以上ですが修正しますか？", vbYesNo, _
                    "敷鉄板の長辺長の確認")
                If Msg = vbYes Then
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        Else
            MsgBox("敷鉄板の長辺長は数値を入力してください", , "敷鉄板の長辺長の数値入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(13) save file **
        FilePut(filenum, ConditionTable(13), 16)

        '   ** 敷鉄板の変形係数必須入力敷鉄板の変形係数 **
        ANS1 = TextBox409.Text
        If TextBox409.Text = "" Then
            Msg = MsgBox("敷鉄板の変形係数が未入力です", , "敷鉄板の変形係数入力ミス")
            FileClose(filenum)
            Exit Sub
        ElseIf Double.TryParse(ANS1, ConditionTable(14)) = True Then
            If ConditionTable(14) < 0 Then
                Msg = MsgBox("敷鉄板の変形係数は+で入力です", , "敷鉄板の変形係数の入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf ConditionTable(14) <> 2 * 10 ^ 8 Then
                Msg = MsgBox("敷鉄板の変形係数が２×10^8 と異なりますが修正しますか？", vbYesNo, _
                    "敷鉄板の変形係数の確認")
                If Msg = vbYes Then
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        Else
            MsgBox("敷鉄板の変形係数は数値を入力してください", , "敷鉄板の変形係数の数値入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '   ** ConditionTable(14) save file **
        FilePut(filenum, ConditionTable(14), 17)

        '   ** 敷鉄板の有効面積率必須入力敷鉄板の有効面積率 **
        ' ***  敷鉄版の条件で自動を選択した場合 ***
        If ConditionTable(3) = 1 Then
            ' ***  クレーン車を選択した場合 ***
            If ConditionTable(0) = 2 Then
                ' Automatic rate: type 2 uses 42 % when ConditionTable(2) is 1 and 50 % otherwise; the
                ' other types use 44 % and 66 %, matching the note on the form. For 22 mm plates
                ' the rate is scaled by 0.94 or 0.98 and rounded to a whole percent, e.g. 50 ×
                ' 0.94 = 47 and 66 × 0.98 = 64.68 → 65.
                If ConditionTable(2) = 1 Then
                    DAT1 = 42
                Else
                    DAT1 = 50
                End If
                If ConditionTable(11) = 22 Then
                    ' Math.Round rounds half to even by default; here 42 × 0.94 = 39.48 gives 39.
                    ConditionTable(15) = Math.Round(CDbl(DAT1) * 0.94, 0)
                Else
                    ConditionTable(15) = CDbl(DAT1)
                End If
            Else
                If ConditionTable(2) = 1 Then
                    DAT1 = 44
                Else
                    DAT1 = 66
                End If
                If ConditionTable(11) = 22 Then
                    ' 44 × 0.98 = 43.12 gives 43; any thickness other than 22 takes the rate
                    ' unchanged.
                    ConditionTable(15) = Math.Round(CDbl(DAT1) * 0.98, 0)
                Else
                    ConditionTable(15) = CDbl(DAT1)
                End If
            End If
            ' Index 44 is the plate's long-to-short side ratio, e.g. 6.096 / 1.524 = 4. It is set
            ' only in automatic mode and saved only by the full save at the end.
            ConditionTable(44) = Math.Round(ConditionTable(13) / ConditionTable(12), 3)

            ' The derived rate replaces whatever was typed, and the box is locked again.
            TextBox410.Text = Format(ConditionTable(15), "###,##0.000")
            TextBox410.BackColor = Color.DarkGray
            TextBox410.ReadOnly = True
            '  ***  手動を選択した場合 ***
        Else
            ANS1 = TextBox410.Text
            If TextBox410.Text = "" Then
                Msg = MsgBox("敷鉄板の有効面積率が未入力です", , "敷鉄板の有効面積率入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf Double.TryParse(ANS1, ConditionTable(15)) = True Then
                ' A manual rate of 0 is kept after the warning when the user answers No; the width
                ' and length step below then asks for typed values instead of deriving them.
                If ConditionTable(15) = 0 Then
                    Msg = MsgBox("敷鉄板の有効面積率が0です。有効幅・有効長を確認して下さい。", , "敷鉄板の有効幅・有効長の入力確認")
                    Msg = MsgBox("有効幅・有効長の確認をして変更する", vbYesNo, "有効幅・有効長変更の確認")
                    If Msg = vbYes Then
                        FileClose(filenum)
                        Exit Sub
                    End If
                Else
                    If ConditionTable(15) < 0 Then
                        Msg = MsgBox("敷鉄板の有効面積率は+で入力です", , "敷鉄板の有効面積率の入力ミス")
                        FileClose(filenum)
                        Exit Sub
                    ElseIf ConditionTable(15) > 66 Then
                        Msg = MsgBox("敷鉄板の有効面積率が６６％以上ですが修正しますか？", vbYesNo, _
                            "敷鉄板の有効面積率の確認")
                        If Msg = vbYes Then
                            FileClose(filenum)
                            Exit Sub
                        End If
                    End If
                End If
                TextBox410.BackColor = Color.White
                TextBox410.ReadOnly = False
            Else
                MsgBox("敷鉄板の有効面積率は数値を入力してください", , "敷鉄板の有効面積率の数値入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            '   ** ConditionTable(15) save file **
            FilePut(filenum, ConditionTable(15), 18)
        End If

        '   ** ConditionTable(15) save file **
        FilePut(filenum, ConditionTable(15), 18)


        ' Width and length are derived when the rate is automatic or positive: each plate side
        ' times √(rate / 100), e.g. 1.524 × √0.5 = 1.078 and 6.096 × √0.5 = 4.311. Only a manual
        ' rate of 0 reaches the typed entry in the Else branch.
        If ConditionTable(3) = 1 Or ConditionTable(15) > 0 Then
            ConditionTable(16) = Math.Round(ConditionTable(12) * Math.Sqrt(ConditionTable(15) / 100), 3)
            ConditionTable(17) = Math.Round(ConditionTable(13) * Math.Sqrt(ConditionTable(15) / 100), 3)
            TextBox21.Text = Format(ConditionTable(16), "###,##0.000")
            TextBox401.Text = Format(ConditionTable(17), "###,##0.000")
            TextBox21.BackColor = Color.DarkGray
            TextBox21.ReadOnly = True
            TextBox401.BackColor = Color.DarkGray
            TextBox401.ReadOnly = True
            ' ***  ConditionTable(16), ConditionTable(17) save file  ***
            FilePut(filenum, ConditionTable(16), 19)
            FilePut(filenum, ConditionTable(17), 20)
        Else
            '   ** 敷鉄板の載荷有効幅必須入力敷鉄板の載荷有効幅 **
            ANS1 = TextBox21.Text
            ' A typed width may not be negative; one larger than the plate's short side is only
            ' queried, and the same rules hold for the length against the long side.
            If TextBox21.Text = "" Then
                Msg = MsgBox("敷鉄板の載荷有効幅が未入力です", , "敷鉄板の載荷有効幅入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf Double.TryParse(ANS1, ConditionTable(16)) = True Then
                If ConditionTable(16) < 0 Then
                    Msg = MsgBox("敷鉄板の載荷有効幅は+で入力です", , "敷鉄板の載荷有効幅の入力ミス")
                    FileClose(filenum)
                    Exit Sub
                ElseIf ConditionTable(16) > ConditionTable(12) Then
                    Msg = MsgBox("敷鉄板の載荷有効幅が敷鉄板の短辺長以上ですが修正しますか？", vbYesNo, _
                        "敷鉄板の載荷有効幅の確認")
                    If Msg = vbYes Then
                        FileClose(filenum)
                        Exit Sub
                    End If
                End If
                TextBox21.BackColor = Color.White
                TextBox21.ReadOnly = False
            Else
                MsgBox("敷鉄板の載荷有効幅は数値を入力してください", , "敷鉄板の載荷有効幅の数値入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            FilePut(filenum, ConditionTable(16), 19)

            '   ** 敷鉄板の載荷有効長必須入力敷鉄板の載荷有効長 **
            ANS1 = TextBox401.Text
            If TextBox401.Text = "" Then
                Msg = MsgBox("敷鉄板の載荷有効長が未入力です", , "敷鉄板の載荷有効長入力ミス")
                FileClose(filenum)
                Exit Sub
            ElseIf Double.TryParse(ANS1, ConditionTable(17)) = True Then
                If ConditionTable(17) < 0 Then
                    Msg = MsgBox("敷鉄板の載荷有効長は+で入力です", , "敷鉄板の載荷有効長の入力ミス")
                    FileClose(filenum)
                    Exit Sub
                ElseIf ConditionTable(17) > ConditionTable(13) Then
                    Msg = MsgBox("敷鉄板の載荷有効長が敷鉄板の長辺長以上ですが修正しますか？", vbYesNo, _
                        "敷鉄板の載荷有効長の確認")
                    If Msg = vbYes Then
                        FileClose(filenum)
                        Exit Sub
                    End If
                End If
                TextBox401.BackColor = Color.White
                TextBox401.ReadOnly = False
            Else
                MsgBox("敷鉄板の載荷有効長は数値を入力してください", , "敷鉄板の載荷有効長の数値入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            FilePut(filenum, ConditionTable(17), 20)
        End If

        '   ** メッセージボックス位置の設定 **
        Dim tp As tagCBTProc
        ' The hook is set just before the final prompt so that CBTProc sees that box being
        ' activated and moves it.
        Dim tTC As Integer
        Dim tTH As IntPtr
        Try
            ' tTH is this window's instance handle and tTC the current thread id, so only windows
            ' of this thread pass through CBTProc.
            tTH = GetWindowLong(Me.Handle, GWL_HINSTANCE)
            tTC = GetCurrentThreadId()
            tp = AddressOf CBTProc
            intHookProcHandle = SetWindowsHookEx(WH_CBT, tp, tTH, tTC)
        Catch ex As TypeLoadException
            ' No user32 or kernel32 entry (Mono): the prompt is still asked, where the system
            ' places it.
            intHookProcHandle = -1
        End Try
        ' A return of 0 skips the prompt; Msg then keeps the answer of whichever dialog last set
        ' it, and the No test below reads that value.
        If intHookProcHandle <> 0 Then
            Msg = MsgBox("入力終了ＯＫ", MsgBoxStyle.YesNo)
        End If

        '   ** 計算項目の保存 **
        For I = 0 To 60
            ' Whatever the answer, all 61 entries are rewritten to records 3 to 63, which also
            ' stores derived values with no single write above, such as indices 44 and 45.
            J = I + 3
            '  ** save file **
            FilePut(filenum, ConditionTable(I), J)
        Next

        ' On No the data stay saved, but the boxes are cleared and the form stays open for new
        ' entry.
        If Msg = MsgBoxResult.No Then
            FileClose(filenum)
            '***  テキストボックスの消去　***
            TextBoxCls()
            '***  ピクチャーボックス消去　***
            PictureBoxCls()
            Exit Sub
        End If
        FileClose(filenum)

        '   ** 印刷モードの設定 **
        NEW3 = 9999

        ' This form is only hidden; ShowDialog blocks until Form1 closes, and the handler then
        ' ends with this form still hidden.
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim frm As Form = New Form1()
        frm.ShowDialog()

    End Sub


    ''' <summary>
    ''' No closes the form with Me.Close, which WndProc lets through because it filters only the
    ''' system close command. Yes clears the boxes and pictures and sets NEW3 back to 999, the value
    ''' Form3_Load tests.
    ''' </summary>
    Private Sub Button302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button302.Click
        Msg = MsgBox("データ再入力", vbYesNo, "データ入力")
        If Msg = vbNo Then
            FileClose(filenum)
            Me.Close()
            Exit Sub
        End If
        ' ***  テキストボックスの消去　***
        TextBoxCls()

        ' ***  ピクチャーボックス消去　***
        PictureBoxCls()

        NEW3 = 999
    End Sub

    ''' <summary>
    ''' The name box has no character filter; Enter only moves focus to the first dimension box.
    ''' </summary>
    Private Sub TextBox301_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox301.KeyPress

        If e.KeyChar = Chr(13) Then TextBox402.Focus()

    End Sub

    Private Sub TextBox402_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox402.KeyPress

        ' Characters below '0' or above '9' are swallowed unless they are '.' or backspace, so a
        ' minus sign can't be typed and the <0 checks rarely fire. Enter is swallowed too and then
        ' moves focus on.
        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox403.Focus()

    End Sub

    Private Sub TextBox403_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox403.KeyPress

        ' Same filter; Enter moves on to the machine weight box.
        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox2.Focus()

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox3.Focus()

    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox4.Focus()

    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox5.Focus()

    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        ' Same filter; Enter moves on to the pressure box, which is disabled in computed mode.
        If e.KeyChar = Chr(13) Then TextBox404.Focus()

    End Sub


    Private Sub TextBox404_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox404.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox405.Focus()

    End Sub

    Private Sub TextBox405_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox405.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox406.Focus()

    End Sub

    Private Sub TextBox406_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox406.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox407.Focus()

    End Sub

    Private Sub TextBox407_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox407.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox408.Focus()

    End Sub

    Private Sub TextBox408_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox408.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox409.Focus()

    End Sub

    Private Sub TextBox409_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox409.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox410.Focus()

    End Sub

    Private Sub TextBox410_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox410.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        ' Same filter; Enter moves on to the effective width box, even when it is read-only.
        If e.KeyChar = Chr(13) Then TextBox21.Focus()

    End Sub

    Private Sub TextBox21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox21.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then TextBox401.Focus()

    End Sub

    Private Sub TextBox401_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox401.KeyPress

        If ((e.KeyChar < Chr(&H30) Or Chr(&H39) < e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> Chr(&H8)) Then
            e.Handled = True
        End If
        ' The last box sends focus back to the name box, which closes the Enter cycle through all
        ' sixteen boxes.
        If e.KeyChar = Chr(13) Then TextBox301.Focus()

    End Sub

    ''' <summary>
    ''' Empties the sixteen input boxes but neither TextBox6 nor ConditionTable, so a later
    ''' Button301_Click stops at the empty name.
    ''' </summary>
    Private Sub TextBoxCls()
        'テキストボックスの消去　***

        TextBox301.Text = ""
        TextBox402.Text = ""
        TextBox403.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox404.Text = ""
        TextBox405.Text = ""
        TextBox406.Text = ""
        TextBox407.Text = ""
        TextBox408.Text = ""
        TextBox409.Text = ""
        TextBox410.Text = ""
        TextBox21.Text = ""
        TextBox401.Text = ""


    End Sub

    ''' <summary>
    ''' Refresh only repaints both boxes; the images set in Form3_Load stay in place.
    ''' </summary>
    Private Sub PictureBoxCls()
        '  ***  ピクチャーボックス消去　***

        PictureBox301.Refresh()
        PictureBox1.Refresh()

    End Sub


    ''' <summary>
    ''' Callback for the CBT hook set in Button301_Click; On Error Resume Next keeps any run-time
    ''' error inside this method rather than raising it into the native caller.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        On Error Resume Next

        Dim tWidth As Integer, tHeight As Integer
        ' On the next activation on this thread, which is the final prompt, the window is moved to
        ' (WPIC / 2 − 598, HPIC / 2) at its current size. The hook then removes itself, so later
        ' windows are left alone.
        If nCode = HCBT_ACTIVATE Then
            ' / is floating division and the assignment to Integer rounds half to even, e.g. WPIC
            ' = 1001 gives 500.5 − 598 = −97.5, stored as −98.
            tWidth = WPIC / 2 - 598
            tHeight = HPIC / 2
            SetWindowPos(wParam, IntPtr.Zero, tWidth, tHeight, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)

            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets the activation, and every other event, go ahead.
        CBTProc = 0
        On Error GoTo 0
    End Function

    '閉じるボタン無効化　***
    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only the system close command is intercepted; every other message reaches the base
        ' WndProc.
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060

        ' The &HFFF0 mask drops the low four bits of wParam, which the system uses internally.
        ' Every close request from the title bar button, the system menu or Alt+F4 is therefore
        ' ignored, and the form closes only through code such as Me.Close.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt64 And &HFFF0) = SC_CLOSE Then
            Return
        End If
        MyBase.WndProc(m)
    End Sub

End Class
