''' <summary>
''' Drives Form1's basic-data and machine-condition screens through Flow scripts of per-form steps
''' and message answers, then reads the stored values back from the working random-access file with
''' Rec. Every test starts from Flow.Fresh. MachineData also writes the earlier condition records
''' with Project.Put and sets the NEW counters before Form1 opens. The machine tests enter Form3's
''' values through Fill. They then check which records were stored and which stay 0 when validation
''' stops at a bad box.
''' </summary>
Public Class InputTests

    <Fact>
    Public Sub BasicDataIsStoredAndReadBackOnTheNextOpen()
        Flow.Fresh()
        ' As after 開く (Open): Form2 shows the stored choices (a new file shows the defaults).
        NEWF = 99999 : NEW2 = 999
        Dim readBack As Boolean() = Nothing
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button101.PerformClick()) _
          .On("Form2:", Sub(f)
                            Dim form2 = DirectCast(f, Form2)
                            form2.TextBox201.Text = "現場Ａ"
                            ' Each radio button in the list is checked, and the second Form2 visit
                            ' reads the same controls to see whether the choices survived storing
                            ' and reopening.
                            For Each r In {form2.Radio204, form2.RadioButton11, form2.Radio211, form2.RadioButton4, form2.RadioButton1, form2.RadioButton3}
                                r.Checked = True
                            Next
                            form2.Button201.PerformClick()
                        End Sub) _
          .On("Form1:", Sub(f) DirectCast(f, Form1).Button101.PerformClick()) _
          .On("Form2:", Sub(f)
                            Dim form2 = DirectCast(f, Form2)
                            ' Each entry compares one control with what was set, so a choice lost
                            ' on store or reload shows as a False in the assertion below.
                            readBack = {form2.TextBox201.Text = "現場Ａ", form2.Radio204.Checked, form2.RadioButton11.Checked, form2.Radio211.Checked, form2.RadioButton4.Checked, form2.RadioButton1.Checked, form2.RadioButton3.Checked}
                        End Sub) _
          .Run(Sub() Call New Form1().ShowDialog())
        ' Records 3 to 8 hold the stored choices: 1, then 2 for each of the next five.
        Assert.Equal({1.0, 2, 2, 2, 2, 2}, Enumerable.Range(3, 6).Select(Function(r) Rec(r)))
        Assert.All(readBack, Sub(b) Assert.True(b))
    End Sub

    <Fact>
    Public Sub CancelThenNoClosesBasicDataAndBringsBackTheMenu()
        Flow.Fresh()
        NEWF = 99999
        ' The working file's bytes are taken first, so the comparison afterwards shows that Cancel
        ' followed by No wrote nothing.
        Dim before = IO.File.ReadAllBytes(Flow.Working)
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button101.PerformClick()) _
          .On("Form2:", Sub(f) DirectCast(f, Form2).Button202.PerformClick()) _
          .Answer("データ再入力", DialogResult.No) _
          .On("Form1:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal(before, IO.File.ReadAllBytes(Flow.Working))
    End Sub

    ''' <summary>A crawler crane on 22 mm plates of 1.5 × 6 m at an effective area rate of 50 %.</summary>
    Private Shared Sub MachineData(method As Integer)
        Flow.Fresh()
        ' Each pair is (table index, value), written to record index + 3, so record 4 receives the
        ' method passed in.
        For Each pair In {({0, 1}), ({1, method}), ({2, 1}), ({3, 2}), ({4, 2}), ({5, 1})}
            Project.Put(pair(0) + 3, pair(1))
        Next
        NEWF = 999999 : NEW2 = 9999 : NEW3 = 9999
    End Sub

    Private Shared Sub Fill(f As Form3)
        For Each pair In {({"TextBox301", "クローラクレーン"}), ({"TextBox402", "0.9"}), ({"TextBox403", "5"}), ({"TextBox2", "300"}), ({"TextBox3", "50"}), ({"TextBox4", "5"}), ({"TextBox5", "10"}),
                          ({"TextBox404", "60"}), ({"TextBox405", "0.2"}), ({"TextBox406", "22"}), ({"TextBox407", "1.5"}), ({"TextBox408", "6"}), ({"TextBox409", "200000000"}), ({"TextBox410", "50"})}
            Flow.Find(Of TextBox)(f, pair(0)).Text = pair(1)
        Next
    End Sub

    <Fact>
    Public Sub MachineConditionsAreStoredWithTheirDerivedValues()
        MachineData(2)
        ' Started from another folder, as from a shortcut: the figures are still found beside the exe.
        IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
        Dim shown As String = Nothing, label As String = Nothing
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button102.PerformClick()) _
          .On("Form3:", Sub(f)
                            ' Label402 is read before Fill, so the test sees its text as Form3
                            ' opens for this machine.
                            label = Flow.Find(Of Label)(f, "Label402").Text
                            Fill(DirectCast(f, Form3))
                            DirectCast(f, Form3).Button301.PerformClick()
                        End Sub) _
          .On("入力終了ＯＫ", Sub(f)
                             ' The confirmation message is owned by Form3, so Form3's TextBox21 is
                             ' read through f.Owner while the question is still shown.
                             shown = Flow.Find(Of TextBox)(f.Owner, "TextBox21").Text
                             Flow.Press(f, DialogResult.Yes)
                         End Sub) _
          .On("Form1:", Sub(f) Assert.Equal(9999, NEW3)) _
          .Run(Sub() Call New Form1().ShowDialog())
        Assert.StartsWith("クローラ短辺長", label)
        ' Records 9 to 20 without 13 hold the machine values. The last two are derived: 1.5 × √0.5
        ' ≈ 1.061 and 6 × √0.5 ≈ 4.243, the plate sides scaled by the 50 % rate.
        Assert.Equal({0.9, 5, 60, 0.2, 22, 1.5, 6, 200000000, 50, 1.061, 4.243}, Enumerable.Range(9, 12).Where(Function(r) r <> 13).Select(Function(r) Rec(r)))
        ' Records 34 to 37 hold TextBox2 to TextBox5: 300, 50, 5, 10.
        Assert.Equal({300.0, 50, 5, 10}, Enumerable.Range(34, 4).Select(Function(r) Rec(r)))
    End Sub

    <Fact>
    Public Sub AnEmptyOrDotOnlyMachineBoxGivesItsMessageAndNothingPastItIsStored()
        MachineData(2)
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button102.PerformClick()) _
          .On("Form3:", Sub(f)
                            Fill(DirectCast(f, Form3))
                            Flow.Find(Of TextBox)(f, "TextBox403").Text = ""
                            DirectCast(f, Form3).Button301.PerformClick()
                        End Sub) _
          .Answer("クローラ長辺長が未入力です") _
          .On("Form3:", Sub(f)
                            ' The key filter lets a lone "." through.
                            Flow.Find(Of TextBox)(f, "TextBox402").Text = "."
                            DirectCast(f, Form3).Button301.PerformClick()
                        End Sub) _
          .Answer("クローラ短辺長は+で入力です") _
          .On("Form3:", Sub(f) Assert.True(f.Visible)) _
          .Run(Sub() Call New Form1().ShowDialog())
        ' Record 9 keeps 0.9 from the first attempt, which stored that box before stopping at the
        ' empty TextBox403. The "." attempt stops at TextBox402 itself, so nothing past it is
        ' written.
        Assert.Equal(0.9, Rec(9))
        Assert.Equal(0, Rec(10))
        Assert.Equal(0, Rec(34))
    End Sub
End Class
