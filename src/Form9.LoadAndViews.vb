Option Strict Off

Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When NEWF is 999 the load stops here, so no file is read and no box is filled or
        ' cleared.
        If NEWF = 999 Then Exit Sub
        Me.Text = "計算処理(" & FilenameDir & ")"
        '初期処理
        filenum = FreeFile()
        ' The file is opened in Random mode, so each FileGet below reads a fixed record number.
        ' This layout must match whatever wrote savefile. Changing a loop bound or a start number
        ' shifts every later value.
        FileOpen(filenum, savefile, OpenMode.Random)

        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)

        ' Only the size of the primary screen is recorded.
        DISPH = Screen.PrimaryScreen.Bounds.Height
        DISPW = Screen.PrimaryScreen.Bounds.Width

        'データ　１
        For I = 0 To 60
            ' ConditionTable(0..60) is in records 3 to 63. Records 64 to 66 are not read.
            j = I + 3
            FileGet(filenum, ConditionTable(I), j)
        Next
        FileGet(filenum, GroundWater, 67)
        FileGet(filenum, Improvement, 68)

        'データ2 
        J = 70
        ' Two-dimensional tables are read row by row with the column index inner, so the record is
        ' start + I*7 + I1. For example, LayerInputTable(2, 3) is record 70 + 14 + 3 = 87, and
        ' this 10 x 7 block ends at 139.
        For I = 0 To 9
            For I1 = 0 To 6
                FileGet(filenum, LayerInputTable(I, I1), J)
                J = J + 1
            Next
        Next

        For I = 0 To 9
            J = I + 141
            FileGet(filenum, HeightTable(I), J)
        Next


        'データ3
        J = 160
        ' LayerTable is 11 x 7, in records 160 to 236. The next block starts at 238.
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, LayerTable(I, I1), J)
                J = J + 1
            Next
        Next
        ' D1, D2 and D3 copy column 4 of rows 0, 1 and 4, so they must be taken after the
        ' LayerTable loop has filled them.
        D1 = LayerTable(0, 4)
        D2 = LayerTable(1, 4)
        D3 = LayerTable(4, 4)

        For I = 0 To 10
            J = I + 238
            FileGet(filenum, LayerBottomTable(I), J)
        Next
        'データ4
        J = 250
        ' ImprovedLayerTable is in records 250 to 326. ImprovedLayerBottomTable then starts at 335.
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, ImprovedLayerTable(I, I1), J)
                J = J + 1
            Next
        Next

        'データ5
        For I = 0 To 9
            J = I + 335
            FileGet(filenum, ImprovedLayerBottomTable(I), J)
        Next
        For I = 0 To 49
            J = I + 350
            FileGet(filenum, OriginalGroundTable(I), J)
        Next
        For I = 0 To 49
            J = I + 400
            FileGet(filenum, ImprovedGroundTable(I), J)
        Next
        For I = 0 To 65
            J = I + 450
            FileGet(filenum, LowerGroundTable(I), J)
        Next

        'データ６
        J = 520
        ' LayerInImprovementTable has 12 rows, not 11, so it is in records 520 to 603.
        For I = 0 To 11
            For I1 = 0 To 6
                FileGet(filenum, LayerInImprovementTable(I, I1), J)
                J = J + 1
            Next
        Next

        For I = 0 To 9
            J = I + 630
            FileGet(filenum, SoilTypeTable(I), J)
        Next

        'データ7
        J = 640
        ' SettlementTable is in records 640 to 716 and ImprovedSettlementTable in records 720 to 796.
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, SettlementTable(I, I1), J)
                J = J + 1
            Next
        Next

        'データ8
        J = 720
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, ImprovedSettlementTable(I, I1), J)
                J = J + 1
            Next
        Next
        ' Every value is read before the file is closed and before any display routine runs, so
        ' the views work only from the arrays.
        FileClose(filenum)

        Call TextBoxCls()
        Call PictureBoxCls()

        ' ConditionTable(1) decides which tabs stay usable. A value of 1 disables TabPage1, and 3
        ' disables both TabPage1 and TabPage902. Any other value leaves all tabs enabled. Both
        ' disabling cases switch to TabPage901.
        If ConditionTable(1) = 1 Then
            TabPage1.Enabled = False
            TabControl901.SelectedTab = TabPage901
        End If
        If ConditionTable(1) = 3 Then
            TabPage902.Enabled = False
            TabPage1.Enabled = False
            TabControl901.SelectedTab = TabPage901
        End If
        ' GENZIBAN runs for every value of ConditionTable(1). KAIRYOUZIBAN runs only for 1 and 2, so
        ' with 3 or any other value the improved ground is not processed here.
        Call GENZIBAN()
        If ConditionTable(1) = 1 Or ConditionTable(1) = 2 Then
            Call KAIRYOUZIBAN()
        End If
    End Sub
    Private Sub GENZIBANVIEW()

        ' The boxes are cleared before they are filled.
        Me.TextBoxCls1()

        ' "###,##0.000" gives thousands grouping and three decimals, so 1234.5 shows as
        ' "1,234.500" and 0.5 as "0.500".
        TextBox76.Text = Format(ConditionTable(8), "###,##0.000")

        TextBox75.Text = Format(OriginalGroundTable(0), "###,##0.000")
        ' BSE2 keeps the formatted string, so the box and the message show the same text.
        BSE2 = Format(OriginalGroundTable(1), "###,##0.000")
        TextBox78.Text = BSE2

        TextBox79.Text = Format(OriginalGroundTable(5), "###,##0.000")
        TextBox77.Text = Format(OriginalGroundTable(6), "###,##0.000")
        TextBox71.Text = Format(OriginalGroundTable(5), "###,##0.000")
        TextBox70.Text = Format(OriginalGroundTable(6), "###,##0.000")
        TextBox73.Text = Format(OriginalGroundTable(7), "###,##0.000")
        TextBox74.Text = Format(OriginalGroundTable(8), "###,##0.000")
        TextBox72.Text = Format(OriginalGroundTable(9), "###,##0.000")
        TextBox66.Text = Format(OriginalGroundTable(10), "###,##0.0")
        TextBox65.Text = Format(OriginalGroundTable(11), "###,##0.00")
        TextBox68.Text = Format(OriginalGroundTable(12), "###,##0.000")
        TextBox69.Text = Format(OriginalGroundTable(13), "###,##0.0")
        TextBox67.Text = Format(OriginalGroundTable(14), "###,##0.000")
        TextBox61.Text = Format(OriginalGroundTable(15), "###,##0.000")
        TextBox60.Text = Format(OriginalGroundTable(16), "###,##0.000")
        TextBox63.Text = Format(OriginalGroundTable(17), "###,##0.000")
        TextBox64.Text = Format(OriginalGroundTable(18), "###,##0.000")
        TextBox62.Text = Format(OriginalGroundTable(19), "###,##0.000")
        TextBox58.Text = Format(OriginalGroundTable(20), "###,##0.000")
        TextBox57.Text = Format(OriginalGroundTable(3), "###,##0.000")
        BSE3 = Format(OriginalGroundTable(4), "###,##0.000")
        TextBox59.Text = BSE3
        ' The verdict comes only from the flag in OriginalGroundTable(21): zero is OK and any other value
        ' is NG. The sign in the message follows the flag, not a comparison of the two numbers
        ' shown.
        If OriginalGroundTable(21) = 0.0 Then

            TextBox55.Text = "OK"
            RichTextBox1.Text = "  Pmax'=" & BSE2 & " kN/m2" & vbCrLf & "       < Qa = " & BSE3 & " kN/m2"
            ' SelectAll comes before SelectionColor so the colour covers the whole message, not
            ' just the current selection.
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionColor = Color.Green
        Else
            TextBox55.Text = "NG"
            RichTextBox1.Text = "  Pmax'=" & BSE2 & " kN/m2" & vbCrLf & "       > Qa = " & BSE3 & " kN/m2"
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionColor = Color.Red
        End If

        TextBox51.Text = Format(OriginalGroundTable(1), "###,##0.000")
        TextBox50.Text = Format(ConditionTable(12), "###,##0.000")
        TextBox53.Text = Format(ConditionTable(13), "###,##0.000")
        ' This gives six decimals without grouping, so 0.0123 shows as "0.012300".
        BSE4 = Format(OriginalGroundTable(23), "#0.000000")
        BSE5 = Format(ConditionTable(24), "#0.000")
        TextBox54.Text = BSE4
        TextBox52.Text = BSE5
        ' OriginalGroundTable(22) is the settlement flag and is read the same way: zero is OK.
        If OriginalGroundTable(22) = 0.0 Then
            ANS4 = "OK"
            ANS5 = " Se=" & BSE4 & " m < Sea= " & BSE5 & " m"

            RichTextBox2.Text = " Se =" + BSE4 + " m < Sea = " + BSE5 + " m"
            RichTextBox2.SelectAll()
            RichTextBox2.SelectionColor = Color.Green
        Else
            ANS4 = "NG"
            ANS5 = " Se=" & BSE4 & " m > Sea= " & BSE5 & " m"

            RichTextBox2.Text = " Se =" + BSE4 + " m > Sea = " + BSE5 + " m"
            RichTextBox2.SelectAll()
            RichTextBox2.SelectionColor = Color.Red
        End If
        TextBox80.Text = ANS4
    End Sub
    Private Sub KAIRYOUZIBANVIEW()
        TextBox901.Text = Format(ConditionTable(8), "###,##0.000")

        TextBox902.Text = Format(ImprovedGroundTable(0), "###,##0.000")
        BSE6 = Format(ImprovedGroundTable(1), "###,##0.000")
        TextBox903.Text = BSE6

        TextBox904.Text = Format(ImprovedGroundTable(5), "###,##0.000")
        TextBox905.Text = Format(ImprovedGroundTable(6), "###,##0.000")
        ' TextBox3 shows LowerGroundTable(29), the qdn value that is used again in the RichTextBox4
        ' message.
        BSE7 = Format(LowerGroundTable(29), "###,##0.000")
        TextBox3.Text = BSE7
        TextBox30.Text = Format(ImprovedGroundTable(5), "###,##0.000")
        TextBox29.Text = Format(ImprovedGroundTable(6), "###,##0.000")
        TextBox32.Text = Format(ImprovedGroundTable(7), "###,##0.000")
        TextBox33.Text = Format(ImprovedGroundTable(8), "###,##0.000")
        TextBox31.Text = Format(ImprovedGroundTable(9), "###,##0.000")
        TextBox35.Text = Format(ImprovedGroundTable(10), "###,##0.0")
        TextBox34.Text = Format(ImprovedGroundTable(11), "###,##0.00")
        TextBox37.Text = Format(ImprovedGroundTable(12), "###,##0.000")
        TextBox38.Text = Format(ImprovedGroundTable(13), "###,##0.000")
        TextBox36.Text = Format(ImprovedGroundTable(14), "###,##0.000")
        TextBox40.Text = Format(ImprovedGroundTable(15), "###,##0.000")
        TextBox39.Text = Format(ImprovedGroundTable(16), "###,##0.000")
        TextBox42.Text = Format(ImprovedGroundTable(17), "###,##0.000")
        TextBox43.Text = Format(ImprovedGroundTable(18), "###,##0.000")
        TextBox41.Text = Format(ImprovedGroundTable(19), "###,##0.000")
        TextBox45.Text = Format(ImprovedGroundTable(20), "###,##0.000")
        TextBox44.Text = Format(ImprovedGroundTable(3), "###,##0.000")
        BSE8 = Format(ImprovedGroundTable(4), "###,##0.000")
        TextBox47.Text = BSE8
        ' The improved-ground flags are in ImprovedGroundTable(21) and ImprovedGroundTable(22), at the same indexes as
        ' the original-ground flags in OriginalGroundTable.
        If ImprovedGroundTable(21) = 0.0 Then
            TextBox922.Text = "OK"
            RichTextBox3.Text = "  Pmax'=" & BSE6 & " kN/m2" & vbCrLf & "       < Qa = " & BSE8 & " kN/m2"
            RichTextBox3.SelectAll()
            RichTextBox3.SelectionColor = Color.Green
        Else
            TextBox922.Text = "NG"
            RichTextBox3.Text = "  Pmax'=" & BSE6 & " kN/m2" & vbCrLf & "       > Qa = " & BSE8 & " kN/m2"
            RichTextBox3.SelectAll()
            RichTextBox3.SelectionColor = Color.Red
        End If


        TextBox46.Text = Format(ImprovedGroundTable(1), "###,##0.000")

        TextBox5.Text = Format(ConditionTable(12), "###,##0.000")
        TextBox49.Text = Format(ConditionTable(13), "###,##0.000")
        ' This gives five decimals, so 0.0123 shows as "0.01230".
        BSE9 = Format(ImprovedGroundTable(23), "#0.00000")
        BSE10 = Format(ConditionTable(24), "#0.000")
        TextBox82.Text = BSE9
        TextBox48.Text = BSE10

        If ImprovedGroundTable(22) = 0.0 Then
            TextBox1.Text = "OK"

            RichTextBox5.Text = " Se =" + BSE9 + " m < Sea = " + BSE10 + " m"
            RichTextBox5.SelectAll()
            RichTextBox5.SelectionColor = Color.Green
        Else
            TextBox1.Text = "NG"

            RichTextBox5.Text = " Se =" + BSE9 + " m > Sea = " + BSE10 + " m"
            RichTextBox5.SelectAll()
            RichTextBox5.SelectionColor = Color.Red
        End If

        TextBox99.Text = Format(LowerGroundTable(5), "###,##0.000")
        TextBox98.Text = Format(LowerGroundTable(6), "###,##0.000")
        TextBox101.Text = Format(LowerGroundTable(7), "###,##0.000")
        TextBox102.Text = Format(LowerGroundTable(8), "###,##0.000")
        TextBox100.Text = Format(LowerGroundTable(9), "###,##0.000")
        TextBox94.Text = Format(LowerGroundTable(10), "###,##0.0")
        TextBox93.Text = Format(LowerGroundTable(11), "###,##0.00")
        TextBox96.Text = Format(LowerGroundTable(12), "###,##0.000")
        TextBox97.Text = Format(LowerGroundTable(13), "###,##0.000")
        TextBox95.Text = Format(LowerGroundTable(14), "###,##0.000")
        TextBox89.Text = Format(LowerGroundTable(15), "###,##0.000")
        TextBox88.Text = Format(LowerGroundTable(16), "###,##0.000")
        TextBox91.Text = Format(LowerGroundTable(17), "###,##0.000")
        TextBox92.Text = Format(LowerGroundTable(18), "###,##0.000")
        TextBox90.Text = Format(LowerGroundTable(19), "###,##0.000")
        TextBox86.Text = Format(LowerGroundTable(20), "###,##0.000")
        TextBox85.Text = Format(LowerGroundTable(3), "###,##0.000")
        ' BSE11 is shared with PUNCHINGVIEW, which overwrites it, so it holds this Qa only until
        ' that routine runs.
        BSE11 = Format(LowerGroundTable(4), "###,##0.000")
        BSE7 = Format(LowerGroundTable(29), "###,##0.000")

        TextBox87.Text = BSE11
        ' LowerGroundTable(21) is the flag for the qdn check: zero is OK.
        If LowerGroundTable(21) = 0 Then
            TextBox83.Text = "OK"
            RichTextBox4.Text = "  qdn =" + BSE7 + " kN/m2" + vbCrLf + "       < Qa = " + BSE11 + " kN/m2"
            RichTextBox4.SelectAll()
            RichTextBox4.SelectionColor = Color.Green
        Else
            TextBox83.Text = "NG"
            RichTextBox4.Text = "  qdn =" + BSE7 + " kN/m2" + vbCrLf + "       > Qa = " + BSE11 + " kN/m2"
            RichTextBox4.SelectAll()
            RichTextBox4.SelectionColor = Color.Red
        End If

    End Sub
    Private Sub PUNCHINGVIEW()

        ' BSE11 is reused here for the punching Pmax', replacing the Qa text set earlier.
        BSE11 = Format(LowerGroundTable(40), "###,##0.000")

        TextBox7.Text = BSE11
        TextBox6.Text = Format(LowerGroundTable(41), "###,##0.000")
        TextBox9.Text = Format(LowerGroundTable(42), "###,##0.000")
        TextBox10.Text = Format(LowerGroundTable(43), "###,##0.000")
        TextBox8.Text = Format(LowerGroundTable(44), "###,##0.000")
        TextBox11.Text = Format(LowerGroundTable(45), "###,##0.000")
        TextBox12.Text = Format(LowerGroundTable(46), "###,##0.000")
        ' TextBox103 shows LowerGroundTable(51), and index 47 is not shown.
        TextBox103.Text = Format(LowerGroundTable(51), "###,##0.000")
        TextBox15.Text = Format(LowerGroundTable(48), "###,##0.000")
        BSE12 = Format(LowerGroundTable(49), "###,##0.000")
        TextBox16.Text = BSE12
        ' LowerGroundTable(50) is the punching flag: zero is OK and any other value is NG.
        If LowerGroundTable(50) = 0.0 Then
            TextBox13.Text = "OK"

            RichTextBox6.Text = "  Pmax'=" & BSE11 & " kN/m2" & vbCrLf & "       < Qap = " & BSE12 & " kN/m2"
            RichTextBox6.SelectAll()
            RichTextBox6.SelectionColor = Color.Green
        Else
            TextBox13.Text = "NG"

            RichTextBox6.Text = "  Pmax'=" & BSE11 & " kN/m2" & vbCrLf & "       > Qap = " & BSE12 & " kN/m2"
            RichTextBox6.SelectAll()
            RichTextBox6.SelectionColor = Color.Red
        End If

    End Sub

End Class
