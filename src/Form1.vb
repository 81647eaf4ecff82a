''' <summary>
''' Serves as the main menu window. It keeps a working copy file in the startup folder, and its menu
''' items create, open, save and save as .GRR data files that share one random-access record layout.
''' Its buttons hide this window and open other forms for data entry, printing, login and help. Load
''' must run first, since it sets savefile and resets NEWF and NEW1 to 999. The shared flag NEWF
''' stays at 999 until New, Open, Save or Save As runs, and the buttons check it before opening a
''' form; New also leaves NEW2 at 999, so buttons that check NEW2 still refuse. Open and Save As
''' move data between the chosen file and both RecordTable and the named input tables, so their
''' record numbers must agree.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化する場合は InitializeComponent() 呼び出しの後に追加してください。

    End Sub

#End Region

    ''' <summary>
    ''' The page setup dialog edits this same object, so choices made there are kept the next time
    ''' it opens.
    ''' </summary>
    Dim Prisetting As New System.Drawing.Printing.PageSettings
    Dim Strings As String
    Dim PriFont As New System.Drawing.Font("MS UI Gothic", 11)

    Private KEY002 As String
    Dim DateTimeStrZ01, DateTimeStrZ02, DateTimeStrZ03, DateTimeStrZ04, DateTimeStrZ05, DateTimeStrZ06 As DateTime
    Dim LoadingError As Boolean
    Dim TimeOver As Boolean
    Dim ErrorNo00101 As Boolean
    Dim ErrorNo00102 As Boolean
    Dim ErrorNo00103 As Boolean
    Dim ErrorNo00104 As Boolean
    Dim ErrorNo00105 As Boolean
    Dim ErrorNo66601 As Boolean
    Dim ErrorNo66602 As Boolean
    Dim ErrorNo66605 As Boolean
    Dim ErrorNo66606 As Boolean

    ''' <summary>
    ''' Reads the user ID, login and password values from records 800 to 802 of the working copy,
    ''' which New, Open and Save As also write. It then marks that no save file has been chosen yet.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        HPIC = Screen.PrimaryScreen.Bounds.Height
        WPIC = Screen.PrimaryScreen.Bounds.Width
        ' CurDir()(0) takes the first character of the current directory path, which on Windows is
        ' the drive letter.
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        ' This is the working copy in the startup folder. Open copies the chosen file's header and
        ' RecordTable records into it, and Save copies it over the chosen file. Only what is in
        ' this file at save time is saved.
        savefile = APPATH & "\GROUND1DAT.GRR"
        filenum = FreeFile()
        ' Random mode creates the working copy if it is missing, so the first run reads from an
        ' empty file.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, UserID, 800)
        FileGet(filenum, LOGIN, 801)
        FileGet(filenum, KARIPW, 802)
        FileClose(filenum)
        ' Any NEWF at or below 999 becomes 999, the value every button here reads as "no save file
        ' yet". The higher values set by New, Open, Save or Save As are kept.
        If NEWF <= 999 Then
            NEW1 = 999
            NEWF = 999
        End If

    End Sub

    Private Sub GroupBox101_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox101.Enter

    End Sub

    Private Sub GroupBox102_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox102.Enter

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' 1 is the OK result, and this message box has only that button, so the handler always
        ' stops here while NEWF is 999.
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If
        ' ConditionTable(0) is set to 1 before Form2 opens; Save As later writes this value to
        ' record 3.
        ConditionTable(0) = 1
        Me.Visible = False  'この画面を非表示にする。
        Dim form2 As New Form2
        ' OK opens a new menu and this one closes; キャンセル then いいえ brings this one back.
        If form2.ShowDialog() = DialogResult.OK Then DialogResult = DialogResult.OK Else Me.Visible = True
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If
        ' New sets NEW2 to 999, which stops this button. Open and Save As set it to 9999, which
        ' lets it through.
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        Me.Visible = False  'この画面を非表示にする。
        Dim form3 As New Form3
        ' OK opens a new menu and this one closes; キャンセル then いいえ brings this one back.
        If form3.ShowDialog() = DialogResult.OK Then DialogResult = DialogResult.OK Else Me.Visible = True
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If
        ' The same two checks as the previous button, in the same order: the save file first, then
        ' the basic data.
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        Me.Visible = False  'この画面を非表示にする。
        Dim form5 As New Form5
        ' OK opens a new menu and this one closes; キャンセル then いいえ brings this one back.
        If form5.ShowDialog() = DialogResult.OK Then DialogResult = DialogResult.OK Else Me.Visible = True

    End Sub

    ''' <summary>
    ''' Form9 is opened with Show, so this handler does not wait for it. This window is closed
    ''' rather than kept hidden for a return.
    ''' </summary>
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        Me.Close()
        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim form9 As New Form9
        form9.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' GOPRI is added as an owned form, so it stays in front of this menu and closes with it. This
    ''' menu stays visible and usable while GOPRI is open.
    ''' </summary>
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        If NEWF = 999 Then
            Msg = MsgBox("印刷データがありません", MsgBoxStyle.Exclamation, "印刷データのファイルを指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        Dim P9 As New GOPRI
        Me.AddOwnedForm(P9)
        P9.Show()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

    ''' <summary>
    ''' Builds a fresh data set from the current user, the date and a cleared RecordTable. It writes
    ''' that set both to a file the user names and to the working copy.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        TITLE = "GROUND1"
        ' ToLongDateString uses the current culture, so the stored date text depends on the
        ' machine's settings.
        PONP = Now.ToLongDateString
        ComName = UserID
        ' RecordTable(0 to 1100) is cleared so that a new file starts with every data record at
        ' its default value.
        I = 0
        Do
            RecordTable(I) = 0
            I = I + 1
        Loop Until I > 1100

        Dim SaveFileDialog1 As New SaveFileDialog()    'コモンダイヤログ
        SaveFileDialog1.Filter = "data files (*.GRR)|*.GRR"     'ファイル種類
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowDialog()
        ' Cancelling leaves FileName empty, which skips writing a chosen file. The working copy
        ' below is still rewritten and the flags are still set.
        If SaveFileDialog1.FileName <> "" Then
            filenum = FreeFile()
            filename = SaveFileDialog1.FileName()
            FileOpen(filenum, filename, OpenMode.Random)
            ' Record layout: 1 is TITLE, 2 is PONP, 3 to 799 hold RecordTable(0 to 796), 800 to
            ' 802 hold the user and password values, 803 to 1099 hold RecordTable at their own
            ' index, and 1100 holds FilenameDir.
            FilePut(filenum, TITLE, 1)
            FilePut(filenum, PONP, 2)
            ' This loop runs up to RecordTable(797), which reaches record 800. ComName is written
            ' to 800 right after, so that record ends up holding ComName.
            I = 0
            Do
                J = I + 3
                FilePut(filenum, RecordTable(I), J)
                I = I + 1
            Loop Until I > 797
            FilePut(filenum, ComName, 800)
            FilePut(filenum, LOGIN, 801)
            FilePut(filenum, SEIKIPW, 802)
            FilePut(filenum, FilenameDir, 1100)
            ' From record 803 on, each RecordTable entry uses its own index as its record number.
            ' Entries 798 to 802 therefore have no record in this layout.
            I = 803
            Do
                FilePut(filenum, RecordTable(I), I)
                I = I + 1
            Loop Until I > 1099
        End If

        FileClose(filenum)
        '書き込み用
        filenum = FreeFile()
        ' The working copy gets the same cleared data whether or not a file was chosen above.
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, TITLE, 1)
        FilePut(filenum, PONP, 2)
        I = 0
        Do
            J = I + 3
            FilePut(filenum, RecordTable(I), J)
            I = I + 1
        Loop Until I > 796
        FilePut(filenum, ComName, 800)
        FilePut(filenum, LOGIN, 801)
        FilePut(filenum, SEIKIPW, 802)
        FilePut(filenum, FilenameDir, 1100)
        I = 803
        Do
            FilePut(filenum, RecordTable(I), I)
            I = I + 1
        Loop Until I > 1099
        FileClose(filenum)
        ' 999999 is not 999, so the buttons now pass the save-file check. NEW2 at 999 still stops
        ' the buttons that check it.
        NEWF = 999999
        NEW1 = 999
        NEW2 = 999
        NEW3 = 999
        NEW4 = 999
        NEW5 = 999
        NEW6 = 999
        NEW7 = 999     '戻ってきた時に後続データ書き込み
    End Sub

    ''' <summary>
    ''' Opens a chosen .GRR file and fills RecordTable and each named input table from it. It then
    ''' copies the header and RecordTable records into the working copy, so that a later Save copies
    ''' them back.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        OpenFileDialog1.Filter = "ファイル (*.GRR)|*.GRR"     'ファイル種類

        'OKボタンがクリックされたとき
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            Try
                filenum = FreeFile()
                filename = OpenFileDialog1.FileName()
                FilenameDir1 = System.IO.Path.GetFileName(filename)
                ' Only the extension is removed: "BIG.GRR" gives "BIG".
                FilenameDir2 = System.IO.Path.GetFileNameWithoutExtension(FilenameDir1)
                ' TrimEnd drops trailing spaces only. The title is built from this path name, but
                ' the FileGet at record 1100 below then replaces FilenameDir with the text stored
                ' in the file.
                FilenameDir = FilenameDir2.TrimEnd(" ")
                Me.Text = "建設機械支持地盤照査" & " (" + FilenameDir + ")"
                FileOpen(filenum, filename, OpenMode.Random)
                BSE1 = "ファイル (*.GRR)|*.GRR"
                BSE2 = BSE1
                FileGet(filenum, TITLE, 1)
                FileGet(filenum, PONP, 2)
                FileGet(filenum, ComName, 800)
                ' A file with no stored user name takes the UserID that Load read.
                If ComName = "" Then
                    ComName = UserID
                End If
                FileGet(filenum, LOGIN, 801)
                FileGet(filenum, SEIKIPW, 802)
                FileGet(filenum, FilenameDir, 1100)
                I = 0
                Do
                    J = I + 3
                    FileGet(filenum, RecordTable(I), J)
                    I = I + 1
                Loop Until I > 796
                I = 803
                Do
                    FileGet(filenum, RecordTable(I), I)
                    I = I + 1
                Loop Until I > 1099
                FileGet(filenum, TITLE, 1)
                FileGet(filenum, PONP, 2)

                'データ入力の部分ファイルの読み込み
                I = 0
                ' The named input tables reread records 3 to 799, which were just loaded into
                ' RecordTable, so both views hold the same data. The record numbers used here must
                ' match those used in FileA.
                Do
                    J = I + 3
                    FileGet(filenum, ConditionTable(I), J)
                    I = I + 1
                Loop Until I > 60
                ' GroundWater and Improvement use records 67 and 68, just past ConditionTable's 61
                ' records (3 to 63).
                FileGet(filenum, GroundWater, 67)
                FileGet(filenum, Improvement, 68)
                ' Each two-dimensional table is read row by row, seven records a row, at the same
                ' numbers FileA writes. For example, LayerTable(3, 2) comes from record 160 + 21 +
                ' 2 = 183.
                J = 70
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, LayerInputTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 9
                I = 0
                Do
                    J = I + 141
                    FileGet(filenum, HeightTable(I), J)
                    I = I + 1
                Loop Until I > 9
                J = 160
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, LayerTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 10
                I = 0
                Do
                    J = I + 238
                    FileGet(filenum, LayerBottomTable(I), J)
                    I = I + 1
                Loop Until I > 10
                J = 250
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, ImprovedLayerTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 11
                I = 0
                Do
                    J = I + 335
                    FileGet(filenum, ImprovedLayerBottomTable(I), J)
                    I = I + 1
                Loop Until I > 11
                ' OriginalGroundTable(0 to 49) fills records 350 to 399, and ImprovedGroundTable
                ' fills 400 to 449, so the two ranges meet with no gap.
                I = 0
                Do
                    J = I + 350
                    FileGet(filenum, OriginalGroundTable(I), J)
                    I = I + 1
                Loop Until I > 49
                I = 0
                Do
                    J = I + 400
                    FileGet(filenum, ImprovedGroundTable(I), J)
                    I = I + 1
                Loop Until I > 49
                ' LowerGroundTable has 66 entries in records 450 to 515. Records 516 to 519 fall
                ' outside every table, before LayerInImprovementTable starts at 520.
                I = 0
                Do
                    J = I + 450
                    FileGet(filenum, LowerGroundTable(I), J)
                    I = I + 1
                Loop Until I > 65
                J = 520
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, LayerInImprovementTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 11
                I = 0
                Do
                    J = I + 630
                    FileGet(filenum, SoilTypeTable(I), J)
                    I = I + 1
                Loop Until I > 9
                J = 520
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, LayerInImprovementTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 11
                J = 640
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, SettlementTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 10
                ' ImprovedSettlementTable ends at record 796, since (10, 6) gives 720 + 70 + 6.
                ' That is also the last record of RecordTable's first range.
                J = 720
                I = 0
                Do
                    I1 = 0
                    Do
                        FileGet(filenum, ImprovedSettlementTable(I, I1), J + I1)
                        I1 = I1 + 1
                    Loop Until I1 > 6
                    J = J + 7
                    I = I + 1
                Loop Until I > 10

                FileClose(filenum)

                '書き込み用
                filenum = FreeFile()
                ' Only the header and RecordTable records are copied to the working copy. The
                ' named tables read above share those same record numbers.
                FileOpen(filenum, savefile, OpenMode.Random)
                FilePut(filenum, TITLE, 1)
                FilePut(filenum, PONP, 2)
                I = 0
                Do
                    J = I + 3
                    FilePut(filenum, RecordTable(I), J)
                    I = I + 1
                Loop Until I > 796
                FilePut(filenum, ComName, 800)
                FilePut(filenum, LOGIN, 801)
                FilePut(filenum, SEIKIPW, 802)
                FilePut(filenum, FilenameDir, 1100)
                I = 803
                Do
                    FilePut(filenum, RecordTable(I), I)
                    I = I + 1
                Loop Until I > 1099

            Catch
                ' Any exception from opening or reading lands here. Values already read stay in
                ' RecordTable and the tables.
                MsgBox("ファイルのオープンに失敗しました。" + vbCrLf + "データの種類違いかデータ数の不足です。", vbExclamation)
            Finally
                ' This closes whatever number filenum holds at that point: the chosen file if
                ' reading failed, or the working copy if the code got that far.
                FileClose(filenum)
            End Try

        End If

        ' These lines run even when the dialog was cancelled or reading failed. After Open, NEWF
        ' is therefore no longer 999, and NEW2 no longer stops the buttons.
        NEWF = 99999     '戻ってきた時に後続データ書き込み
        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' FileClose with no argument closes every file opened with FileOpen.
        FileClose()

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' NEWF is set after FileS whether the user chose OK or Cancel there.
        FileS()
        NEWF = 9999     '戻ってきた時に後続データ書き込み
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        FileA()

        ' Any value other than 999 lets the buttons pass the save-file check, and NEW2 at 9999
        ' passes the basic-data check.
        NEWF = 9999999     '戻ってきた時に後続データ書き込み
        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' The dialog edits Prisetting itself. Any exception it raises is shown as a message
            ' instead of ending the program.
            PageSetupDialog1.PageSettings = Prisetting
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If NEWF = 999 Then
            Msg = MsgBox("印刷データがありません", MsgBoxStyle.Exclamation, "印刷データのファイルを指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False  'この画面を非表示にする。
        Dim P9 As New GOPRI
        ' Building GOPRI sets its page spinner, whose PageSet already shows it; ShowDialog takes
        ' only a hidden form.
        P9.Visible = False
        P9.ShowDialog()

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        ' With NEWF at 999 no file has been chosen, so the program ends at once without asking.
        If NEWF = 999 Then
            End
        End If
        ' 6 is Yes, which saves through FileS (which asks once more) before ending. 2 is Cancel,
        ' which returns to the menu, and No ends without saving. End stops the program at once,
        ' without running form closing events.
        Msg = MsgBox("終了時上書き保存しますか", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "終了時ファイル保存の確認")
        If Msg = 6 Then
            FileS()
        ElseIf Msg = 2 Then
            Exit Sub
        End If
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = 1 Then
                Exit Sub
            End If
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim form5 As New Form5
        form5.ShowDialog()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False  'この画面を非表示にする。
        DialogResult = DialogResult.OK
        ' After the login form closes, this window stays hidden, because nothing here makes it
        ' visible again.
        Dim form As New LoginForm1
        form.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub

    Private Sub CurDrv()
        Drive = CurDir()(0)
        Folder = CurDir()
    End Sub

    Private Sub FileS()
        Msg = MsgBox("上書き保存しますか(" & filename & ")", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "上書き保存の確認")
        ' 2 is Cancel. OK copies the working file over the file chosen with New, Open or Save As;
        ' before one is chosen there is nothing to copy to.
        If Msg <> 2 Then
            If filename = "" Then
                MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            Else
                ' FileCopy overwrites the chosen file and raises an error if the working copy is
                ' still open through FileOpen.
                FileCopy(savefile, filename)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Save As: reloads the header and RecordTable from the working copy, asks for a file name, and
    ''' writes the header, RecordTable and then the named input tables into that file. The working
    ''' copy itself is not changed. filename now points to the new file, so a later Save copies the
    ''' working copy there.
    ''' </summary>
    Private Sub FileA()
        ' The working copy is read back first so that Save As writes the header and RecordTable
        ' records as they are now.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
        FileGet(filenum, ComName, 800)
        FileGet(filenum, LOGIN, 801)
        FileGet(filenum, SEIKIPW, 802)
        FileGet(filenum, FilenameDir, 1100)
        I = 0
        J = 3
        I = 0
        Do
            J = I + 3
            FileGet(filenum, RecordTable(I), J)
            I = I + 1
        Loop Until I > 796
        I = 803
        Do
            FileGet(filenum, RecordTable(I), I)
            I = I + 1
        Loop Until I > 1099
        FileClose(filenum)
        ' The current drive letter and folder are kept before the dialog opens. RestoreDirectory
        ' puts the process's current directory back after the dialog closes.
        CurDrive = CurDir()(0)
        CurFolder = CurDir()
        Dim SaveFileDialog1 As New SaveFileDialog()    'コモンダイヤログ
        SaveFileDialog1.Filter = "data files (*.GRR)|*.GRR"     'ファイル種類
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowDialog()
        ' Cancelling leaves FileName empty and writes nothing, although RecordTable has already
        ' been reloaded from the working copy.
        If SaveFileDialog1.FileName <> "" Then
            filenum = FreeFile()
            filename = SaveFileDialog1.FileName()
            FileOpen(filenum, filename, OpenMode.Random)
            FilePut(filenum, TITLE, 1)
            FilePut(filenum, PONP, 2)

            'データ書き込み
            FilePut(filenum, ComName, 800)
            FilePut(filenum, LOGIN, 801)
            FilePut(filenum, SEIKIPW, 802)
            FilePut(filenum, FilenameDir, 1100)
            ' This first loop stops at entry 796, which is record 799. It does not reach records
            ' 800 to 802, written just above.
            I = 0
            Do
                J = I + 3
                FilePut(filenum, RecordTable(I), J)
                I = I + 1
            Loop Until I > 796
            I = 803
            Do
                FilePut(filenum, RecordTable(I), I)
                I = I + 1
            Loop Until I > 1099
            'データ入力部分のデータの書き込み
            I = 0
            ' These records overlap records 3 to 799, which RecordTable has just written. Because
            ' they are written afterwards, their values replace RecordTable's in the same record
            ' numbers, so keep this order.
            Do
                J = I + 3
                FilePut(filenum, ConditionTable(I), J)
                I = I + 1
            Loop Until I > 60
            FilePut(filenum, GroundWater, 67)
            FilePut(filenum, Improvement, 68)
            ' Two-dimensional tables are stored row by row, seven records per row.
            ' LayerInputTable(I, I1) goes to record 70 + 7*I + I1, for example (2, 3) goes to 87
            ' and (9, 6) to 139, the last one.
            J = 70
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, LayerInputTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 9
            ' HeightTable(0 to 9) uses records 141 to 150, after LayerInputTable's last record,
            ' 139.
            I = 0
            Do
                J = I + 141
                FilePut(filenum, HeightTable(I), J)
                I = I + 1
            Loop Until I > 9
            J = 160
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, LayerTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 10
            I = 0
            Do
                J = I + 238
                FilePut(filenum, LayerBottomTable(I), J)
                I = I + 1
            Loop Until I > 10
            J = 250
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, ImprovedLayerTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 11
            I = 0
            Do
                J = I + 335
                FilePut(filenum, ImprovedLayerBottomTable(I), J)
                I = I + 1
            Loop Until I > 11
            I = 0
            Do
                J = I + 350
                FilePut(filenum, OriginalGroundTable(I), J)
                I = I + 1
            Loop Until I > 49
            I = 0
            Do
                J = I + 400
                FilePut(filenum, ImprovedGroundTable(I), J)
                I = I + 1
            Loop Until I > 49
            I = 0
            Do
                J = I + 450
                FilePut(filenum, LowerGroundTable(I), J)
                I = I + 1
            Loop Until I > 65
            J = 520
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, LayerInImprovementTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 11
            I = 0
            Do
                J = I + 630
                FilePut(filenum, SoilTypeTable(I), J)
                I = I + 1
            Loop Until I > 9
            ' SettlementTable(10, 6) lands on 640 + 70 + 6 = 716, and ImprovedSettlementTable
            ' starts at 720.
            J = 640
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, SettlementTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 10
            J = 720
            I = 0
            Do
                I1 = 0
                Do
                    FilePut(filenum, ImprovedSettlementTable(I, I1), J + I1)
                    I1 = I1 + 1
                Loop Until I1 > 6
                J = J + 7
                I = I + 1
            Loop Until I > 10
            ' None of the table loops reaches record 800 or above, so these records keep the
            ' header values.
            FilePut(filenum, ComName, 800)
            FilePut(filenum, LOGIN, 801)
            FilePut(filenum, SEIKIPW, 802)
            FilePut(filenum, FilenameDir, 1100)
            FileClose(filenum)
        End If

    End Sub

    ''' <summary>
    ''' Asks for a bare name and forms DirName by adding .GRR, so SITE becomes SITE.GRR. An empty
    ''' answer, which InputBox also returns on Cancel, stops with a warning and leaves filename
    ''' empty.
    ''' </summary>
    Private Sub Filen()
        filename = InputBox("ファイル名を入力してください")
        If filename = "" Then
            MsgBox("ファイル名が入力されていません", vbExclamation)
            Exit Sub
        End If

        DirName = filename + ".GRR"
        Msg = MsgBox("ファイル名は" & DirName & "です", vbOKOnly, "ファイル名の確認")
    End Sub

    Private Sub Fold()
        ' Folder takes the answer even when it is empty, which replaces the current directory that
        ' Load stored.
        Folder = InputBox("フォルダ名を入力してください")
        If Folder = "" Then
            MsgBox("フォルダ名が入力されていません", vbExclamation)
            Exit Sub
        End If

        Msg = MsgBox("フォルダ名は" & Folder & "です", vbOKCancel, "フォルダ名の確認")

    End Sub

    Private Sub Save()
        Dim SaveFileDialog1 As New SaveFileDialog()    'コモンダイヤログ
        SaveFileDialog1.Filter = "data files (*.GRR)|*.GRR"     'ファイル種類
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Visible = False  'この画面を非表示にする。
        Dim form16 As New Form16
        form16.ShowDialog()
        ' MFO9 is set to True after Form16 closes, whatever its result, and then this menu is
        ' shown again.
        MFO9 = True
        Me.Visible = True
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Me.Visible = False  'この画面を非表示にする。
        Dim form17 As New Form17
        form17.ShowDialog()
        ' MFO8 is set to True after Form17 closes, whatever its result.
        MFO8 = True
        Me.Visible = True
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ' The help file is expected beside the program. On Windows, shell execute opens it with
        ' whatever program is associated with .pdf files.
        HELPPATH = Application.StartupPath & "\GROUND1HELP2026.pdf"
        Dim psi As New ProcessStartInfo()
        psi.UseShellExecute = True
        psi.FileName = HELPPATH
        ' Mono's shell execute opens no document itself: the desktop's opener (xdg-open) does.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            psi.FileName = "xdg-open"
            ' Backslashes become the platform's separator, and the path is quoted so that spaces
            ' keep it one argument. For example, a startup path of /opt/app gives
            ' "/opt/app/GROUND1HELP2026.pdf".
            psi.Arguments = """" & HELPPATH.Replace("\", IO.Path.DirectorySeparatorChar) & """"
        End If
        Dim p As Process
        p = Process.Start(psi)
    End Sub

    Private Sub Process1_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles Process1.Exited

    End Sub

    ''' <summary>
    ''' Stores the primary screen's full size, taskbar included, in DISPH and DISPW; Load stores the
    ''' same values in HPIC and WPIC.
    ''' </summary>
    Private Sub DISP()
        'ディスプレイサイズの取り込み
        DISPH = Screen.PrimaryScreen.Bounds.Height
        DISPW = Screen.PrimaryScreen.Bounds.Width
    End Sub

    ' Windowsの×ボタンによる終了を無効にする
    ' 参考サイト:http://www.atmarkit.co.jp/fdotnet/dotnettips/769fsizablefrm/fsizablefrm.html
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, _
            Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const SC_CLOSE As Integer = &HF060
        ' Masking with &HFFF0 drops the low four bits of WParam before the comparison with
        ' SC_CLOSE. Returning without calling the base means the title-bar close box, Alt+F4 and
        ' the system menu's Close all leave the form open. Only the program's own menu and buttons
        ' can then end it.
        If m.Msg = 274 AndAlso (m.WParam.ToInt64() And &HFFF0) = SC_CLOSE Then
            ' 閉じるボタンが押された時に行う処理
            Return
        End If
        ' 下の行は、ボタンを押したことが反映されるので必要です
        MyBase.WndProc(m)
    End Sub

    Private Sub Label106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label106.Click
    End Sub

End Class
