''' <summary>
''' Exercises the file menu through Flow. New, Open, Save As and Save each pass through the
''' program's file dialog, which Choose fills in. The resulting files are then inspected with Title
''' and Rec. Each test first resets the working file with Flow.Fresh or Project.Prepare, so data
''' from one test cannot carry into the next.
''' </summary>
Public Class FileMenuTests

    ''' <summary>Names the file in the program's file dialog and confirms it.</summary>
    Private Shared Sub Choose(f As Form, path As String)
        ' Skips any combo box whose text holds a wildcard pattern and writes the path into the
        ' first remaining one.
        Flow.AllControls(f).OfType(Of ComboBox)().First(Function(c) Not c.Text.Contains("*")).Text = path
        ' Either label is accepted, so the same helper serves both the save and the open dialog.
        Flow.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    Private Shared Function Title(file As String) As String
        Dim text As String = ""
        Dim n = FreeFile()
        FileOpen(n, file, OpenMode.Random)
        ' Record 1 holds the header string, which the New test expects to be GROUND1.
        FileGet(n, text, 1)
        FileClose(n)
        Return text
    End Function

    <Fact>
    Public Sub NewWritesTheHeaderAndBlankDataAndOpensTheInputScreens()
        Flow.Fresh()
        ' Record 11 is set to 99 first, so the later 0 in both the new file and the working file
        ' shows that New cleared it.
        Project.Put(11, 99)
        Dim path = Flow.TempFile("new.GRR")
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem2.PerformClick()) _
          .On("DialogForm", Sub(f) Choose(f, path)) _
          .On("Form1:", Sub(f) DirectCast(f, Form1).Button101.PerformClick()) _
          .On("Form2:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal("GROUND1", Title(path))
        Assert.Equal(0, Rec(11, path))
        Assert.Equal(0, Rec(11))
    End Sub

    <Fact>
    Public Sub OpenCopiesTheFileInSaveAsAndSaveWriteTheWorkingData()
        Project.Prepare(2)
        Dim stored = Flow.TempFile("stored.GRR"), copy = Flow.TempFile("copy.GRR")
        ' The prepared working file is copied aside and then blanked by Fresh, so the values seen
        ' afterwards can only come from opening the copy.
        IO.File.Copy(Flow.Working, stored)
        Flow.Fresh()
        Dim title As String = Nothing
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem4.PerformClick()) _
          .On("DialogForm", Sub(f) Choose(f, stored)) _
          .On("Form1:", Sub(f)
                            title = f.Text
                            Project.Put(12, 0.3)
                            DirectCast(f, Form1).MenuItem7.PerformClick()
                        End Sub) _
          .On("DialogForm", Sub(f) Choose(f, copy)) _
          .On("Form1:", Sub(f)
                            Project.Put(13, 4)
                            DirectCast(f, Form1).MenuItem6.PerformClick()
                        End Sub) _
          .Answer("上書き保存しますか(" & copy & ")") _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal("建設機械支持地盤照査 (stored)", title)
        ' Record 11 reads 60 after opening stored, the value the prepared file carried. Records 12
        ' and 13 are set before Save As and Save, so the copy ends byte for byte equal to the
        ' working file.
        Assert.Equal(60, Rec(11))
        Assert.Equal(IO.File.ReadAllBytes(Flow.Working), IO.File.ReadAllBytes(copy))
        Assert.Equal({60, 0.3, 4}, {Rec(11, copy), Rec(12, copy), Rec(13, copy)})
    End Sub

    <Fact>
    Public Sub SaveBeforeAFileIsChosenSaysSoAndKeepsTheMenu()
        Flow.Fresh()
        ' With filename cleared, Save has no file: the prompt shows empty parentheses, and the
        ' next message reports that no file was chosen.
        filename = ""
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem6.PerformClick()) _
          .Answer("上書き保存しますか()") _
          .Answer("保存ファイルの作成・指定が未入力です") _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
    End Sub

    <Fact>
    Public Sub AFileTooShortGivesTheCodesMessage()
        Flow.Fresh()
        Dim tooShort = Flow.TempFile("short.GRR")
        ' A 128-byte file is 1100 times smaller than the working file Fresh writes, so opening it
        ' must end in the failure message.
        IO.File.WriteAllBytes(tooShort, New Byte(127) {})
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem4.PerformClick()) _
          .On("DialogForm", Sub(f) Choose(f, tooShort)) _
          .Answer("ファイルのオープンに失敗しました。") _
          .Run(Sub() Call New Form1().ShowDialog())
    End Sub
End Class
