''' <summary>
''' Edits the basic data kept in the random-access file named by savefile. On load it reads the
''' title and six condition codes and shows them in a text box and radio groups. OK turns the
''' checked radios back into codes, rewrites the file and opens Form1. Cancel either closes the form
''' or clears the inputs. The form shares state with the rest of the program through module-level
''' variables (TITLE, PONP, ConditionTable, NEW2, NEWF), so what Load does depends on what earlier
''' code or these buttons left there. The window's close box is suppressed, so the buttons are what
''' end the dialog.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cancel sets NEW2 to 999 and OK sets it to 9999; only 999 skips reading the file and
        ' filling the controls.
        If NEW2 <> 999 Then
            filenum = FreeFile()                       ' ファイル番号取得
            FileOpen(filenum, savefile, OpenMode.Random)
            FileGet(filenum, TITLE, 1)
            FileGet(filenum, PONP, 2)
            Me.Text = "基本データ (" & FilenameDir & ")"

            ' Record layout: 1 holds TITLE, 2 holds PONP, and 3 onward hold ConditionTable(n) at
            ' record n+3. ConditionTable(0) to (5), the six groups that OK writes, are read here.
            I = 0
            J = 3
            For I = 0 To 5
                J = I + 3
                FileGet(filenum, ConditionTable(I), J)
            Next I
            FileClose(filenum)

            ' NEWF equal to 999999 leaves the controls unfilled, but the values just read stay in
            ' TITLE and ConditionTable.
            If NEWF <> 999999 Then
                TextBox201.Text = TITLE
                If ConditionTable(0) = 1 Then
                    Radio204.Checked = True
                ElseIf ConditionTable(0) = 2 Then
                    Radio205.Checked = True
                ElseIf ConditionTable(0) = 3 Then
                    Radio206.Checked = True
                    ' Codes 3 and 4 in the first group force the fifth code to 2, so the check
                    ' below selects RadioButton1 whatever was stored; OK saves that 2 unless the
                    ' user changes it first.
                    ConditionTable(4) = 2
                ElseIf ConditionTable(0) = 4 Then
                    RadioButton6.Checked = True
                    ConditionTable(4) = 2
                ElseIf ConditionTable(0) = 5 Then
                    Radio207.Checked = True
                End If

                If ConditionTable(1) = 1 Then
                    Radio208.Checked = True
                ElseIf ConditionTable(1) = 3 Then
                    Radio209.Checked = True
                ElseIf ConditionTable(1) = 2 Then
                    RadioButton11.Checked = True
                End If

                If ConditionTable(2) = 1 Then
                    Radio210.Checked = True
                ElseIf ConditionTable(2) = 2 Then
                    Radio211.Checked = True
                End If

                If ConditionTable(3) = 1 Then
                    Radio201.Checked = True
                ElseIf ConditionTable(3) = 2 Then
                    RadioButton4.Checked = True
                End If
                If ConditionTable(4) = 1 Then
                    RadioButton2.Checked = True
                ElseIf ConditionTable(4) = 2 Then
                    RadioButton1.Checked = True
                End If
                If ConditionTable(5) = 1 Then
                    RadioButton5.Checked = True
                ElseIf ConditionTable(5) = 2 Then
                    RadioButton3.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub Button201_Click(sender As Object, e As EventArgs) Handles Button201.Click
        '       OKボタンのサブルーチン
        '--------------------------------------------------------------
        '　変数
        '--------------------------------------------------------------
        For I = 0 To 3
            ' Only the first four codes are reset. If no radio is checked in one of those groups,
            ' it is saved as 0. Codes 4 and 5 keep their previous values when neither of their
            ' radios is checked.
            ConditionTable(I) = 0
        Next
        TITLE = TextBox201.Text
        If Radio204.Checked = True Then
            ConditionTable(0) = 1
        ElseIf Radio205.Checked = True Then
            ConditionTable(0) = 2
        ElseIf Radio206.Checked = True Then
            ConditionTable(0) = 3
        ElseIf RadioButton6.Checked = True Then
            ConditionTable(0) = 4
        ElseIf Radio207.Checked = True Then
            ConditionTable(0) = 5
        End If

        If Radio208.Checked = True Then
            ConditionTable(1) = 1
        ElseIf Radio209.Checked = True Then
            ConditionTable(1) = 3
        ElseIf RadioButton11.Checked = True Then
            ConditionTable(1) = 2
        End If

        If Radio210.Checked = True Then
            ConditionTable(2) = 1
        ElseIf Radio211.Checked = True Then
            ConditionTable(2) = 2
        End If

        If Radio201.Checked = True Then
            ConditionTable(3) = 1
        ElseIf RadioButton4.Checked = True Then
            ConditionTable(3) = 2
        End If
        If RadioButton2.Checked = True Then
            ConditionTable(4) = 1
        ElseIf RadioButton1.Checked = True Then
            ConditionTable(4) = 2
        End If
        If RadioButton5.Checked = True Then
            ConditionTable(5) = 1
        ElseIf RadioButton3.Checked = True Then
            ConditionTable(5) = 2
        End If
        filenum = FreeFile()                           ' ファイル番号取得
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Record 2 (PONP) is not written, so its stored value is kept as it was.
        FilePut(filenum, TITLE, 1)

        For I = 0 To 5
            J = I + 3
            FilePut(filenum, ConditionTable(I), J)
        Next
        FileClose(filenum)
        ' 9999 differs from the 999 that makes Load skip the file, so the next Load reads back
        ' what was just saved.
        NEW2 = 9999
        Me.Visible = False
        DialogResult = Windows.Forms.DialogResult.OK
        Dim Form1 As New Form1
        ' ShowDialog blocks until the new Form1 is closed, so this handler returns only after
        ' that.
        Form1.ShowDialog()
    End Sub
    Private Sub Button202_Click(sender As Object, e As EventArgs) Handles Button202.Click
        'キャンセルボタンのサブルーチン
        '処理
        Msg = MsgBox("データ再入力", vbYesNo, "データ入力")
        ' No closes the form without saving anything. Yes resets the inputs and leaves the form
        ' open.
        If Msg = vbNo Then                  ' No?
            Me.Close()
            Exit Sub
        End If
        If TextBox201.CanUndo = True Then
            ' Undo reverts only the text box's last edit, which need not bring back the title
            ' loaded from the file.
            TextBox201.Undo()
        End If
        Radio201.Checked = False
        Radio204.Checked = False
        Radio205.Checked = False
        Radio206.Checked = False
        Radio207.Checked = False
        Radio208.Checked = False
        Radio209.Checked = False
        Radio210.Checked = False
        Radio211.Checked = False
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton11.Checked = False
        NEW2 = 999
        Exit Sub
    End Sub
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' &H112 is WM_SYSCOMMAND and &HF060 is SC_CLOSE; the low four bits of WParam are masked
        ' off because Windows uses them internally. The close box, the system menu's Close and
        ' Alt+F4 are dropped here, and every other message goes to the base class.
        If m.Msg = &H112 AndAlso (m.WParam.ToInt64() And &HFFF0) = &HF060 Then
            ' フォームのXボタン無効　（常に有効でも良い）
        Else    ' その他のメッセージはbase classに流す
            MyBase.WndProc(m)
        End If
    End Sub
End Class
