' Prepares the print dialog when the form loads. It places the form, builds the paths of the
' figure bitmaps beside the executable, then opens the random-access save file and reads its
' numbered records into the shared condition, layer, ground and settlement tables. Each record
' number is also an index into PrintLines. PrintLines is first filled from records 3 to 722 with
' one general number format, and chosen entries are then overwritten with formats per column. From
' the loaded values the routine works out the minimum plan coordinates and the figure selector
' JRP, disables the offset controls and fills the table of contents. The handlers after the load
' routine only toggle controls or open drop-downs.
Imports System.IO

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Every table it fills is shared state, so other code that
    ''' prints or previews relies on this routine having finished.
    ''' </summary>
    Private Sub GOPRI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A value of 999 in NEWF skips all of the setup below, so the file is never opened and the
        ' contents list stays empty.
        If NEWF = 999 Then Exit Sub


        ' Places the form's top-left corner 481 to the left of and 365 above the midpoint of WPIC
        ' by HPIC. For example, WPIC = 1920 and HPIC = 1080 give (479, 175).
        Location = New Point(WPIC / 2 - 481, HPIC / 2 - 365)

        Directory.GetCurrentDirectory()
        ' The figure bitmaps sit beside the exe, whatever the current directory. Drive takes the
        ' first character of this path.
        Dim STRDirectory As String = Application.StartupPath
        Drive = STRDirectory.Chars(0)
        APPATH = Application.StartupPath              'ｱﾌﾟﾘｹｰｼｮﾝﾊﾟｽ
        ' The GRAPPATH numbers follow the figure numbers only up to 24. GRAPPATH25 to GRAPPATH27
        ' point to named figures, GRAPPATH28 resumes with Fig-25, and further named figures are
        ' mixed in after that, so check the file name before reusing a GRAPPATH index.
        GRAPPATH1 = STRDirectory & "\Fig-1.bmp"
        GRAPPATH2 = STRDirectory & "\Fig-2.bmp"
        GRAPPATH3 = STRDirectory & "\Fig-3.bmp"
        GRAPPATH4 = STRDirectory & "\Fig-4.bmp"
        GRAPPATH5 = STRDirectory & "\Fig-5.bmp"
        GRAPPATH6 = STRDirectory & "\Fig-6.bmp"
        GRAPPATH7 = STRDirectory & "\Fig-7.bmp"
        GRAPPATH8 = STRDirectory & "\Fig-8.bmp"
        GRAPPATH9 = STRDirectory & "\Fig-9.bmp"
        GRAPPATH10 = STRDirectory & "\Fig-10.bmp"
        GRAPPATH11 = STRDirectory & "\Fig-11.bmp"
        GRAPPATH12 = STRDirectory & "\Fig-12.bmp"
        GRAPPATH13 = STRDirectory & "\Fig-13.bmp"
        GRAPPATH14 = STRDirectory & "\Fig-14.bmp"
        GRAPPATH15 = STRDirectory & "\Fig-15.bmp"
        GRAPPATH16 = STRDirectory & "\Fig-16.bmp"
        GRAPPATH17 = STRDirectory & "\Fig-17.bmp"
        GRAPPATH18 = STRDirectory & "\Fig-18.bmp"
        GRAPPATH19 = STRDirectory & "\Fig-19.bmp"
        GRAPPATH20 = STRDirectory & "\Fig-20.bmp"
        GRAPPATH21 = STRDirectory & "\Fig-21.bmp"
        GRAPPATH22 = STRDirectory & "\Fig-22.bmp"
        GRAPPATH23 = STRDirectory & "\Fig-23.bmp"
        GRAPPATH24 = STRDirectory & "\Fig-24.bmp"
        GRAPPATH25 = STRDirectory & "\Fig-CAL2.bmp"
        GRAPPATH26 = STRDirectory & "\Fig-CC.bmp"
        GRAPPATH27 = STRDirectory & "\Fig-TC.bmp"
        GRAPPATH28 = STRDirectory & "\Fig-25.bmp"
        GRAPPATH29 = STRDirectory & "\Fig-26.bmp"
        GRAPPATH30 = STRDirectory & "\Fig-27.bmp"
        GRAPPATH31 = STRDirectory & "\Fig-28.bmp"
        GRAPPATH32 = STRDirectory & "\Fig-CC1.bmp"
        GRAPPATH33 = STRDirectory & "\Fig-TC1.bmp"
        GRAPPATH34 = STRDirectory & "\Fig-Sizi.bmp"
        GRAPPATH35 = STRDirectory & "\Fig-Panti.bmp"
        GRAPPATH36 = STRDirectory & "\Fig-29.bmp"
        GRAPPATH37 = STRDirectory & "\Fig-PILE.bmp"
        GRAPPATH38 = STRDirectory & "\Fig-CCP.bmp"
        GRAPPATH39 = STRDirectory & "\Fig-3P.bmp"
        GRAPPATH40 = STRDirectory & "\Fig-CCP1.bmp"
        GRAPPATH41 = STRDirectory & "\Fig-30.bmp"
        GRAPPATH42 = STRDirectory & "\Fig-31.bmp"
        GRAPPATH43 = STRDirectory & "\Fig-32.bmp"

        ' FreeFile returns a file number that is not in use. In random mode, each FileGet below
        ' reads one record by its number, so the layout of records in the file is fixed by the
        ' numbers used here.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Records 1 and 2 hold the title text and PONP. They are the only records copied into
        ' PrintLines without number formatting.
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)

        Me.Text = "印刷(" & FilenameDir & ")"

        ' ConditionTable(I) is stored in record I + 3, so it covers records 3 to 63.
        For I = 0 To 60
            J = I + 3
            FileGet(filenum, ConditionTable(I), J)
        Next I

        ' Records 67 and 68 hold single values and are read outside any loop.
        FileGet(filenum, GroundWater, 67)
        FileGet(filenum, Improvement, 68)

        ' The 10 × 7 table is stored row by row, so record = 70 + 7 × row + column, covering 70 to
        ' 139. For example, LayerInputTable(2, 3) is record 87.
        J = 70
        For I = 0 To 9
            For I1 = 0 To 6
                FileGet(filenum, LayerInputTable(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' HeightTable(I) is record 141 + I, so records 141 to 150.
        For I = 0 To 9
            J = I + 141
            FileGet(filenum, HeightTable(I), J)
        Next I

        ' The 11 × 7 layer table is stored row by row from 160, so it covers 160 to 236. For
        ' example, LayerTable(2, 3) is record 177.
        J = 160
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, LayerTable(I, I1), J)
                J = J + 1
            Next I1
        Next I

        D1 = LayerTable(0, 4)
        D2 = LayerTable(1, 4)
        D3 = LayerTable(4, 4)

        ' LayerBottomTable(I) is record 238 + I, so records 238 to 248.
        For I = 0 To 10
            J = I + 238
            FileGet(filenum, LayerBottomTable(I), J)
        Next I

        ' The 12 × 7 table is stored row by row and covers records 250 to 333.
        J = 250
        For I = 0 To 11
            For I1 = 0 To 6
                FileGet(filenum, ImprovedLayerTable(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' ImprovedLayerBottomTable(I) is record 335 + I, so records 335 to 346.
        For I = 0 To 11
            J = I + 335
            FileGet(filenum, ImprovedLayerBottomTable(I), J)
        Next I

        ' The three ground tables use consecutive bases of 350, 400 and 450. The last one has 66
        ' entries, so it runs to record 515.
        For I = 0 To 49
            J = I + 350
            FileGet(filenum, OriginalGroundTable(I), J)
        Next I

        For I = 0 To 49
            J = I + 400
            FileGet(filenum, ImprovedGroundTable(I), J)
        Next I

        For I = 0 To 65
            J = I + 450
            FileGet(filenum, LowerGroundTable(I), J)
        Next I

        ' The 12 × 7 table is stored row by row and covers records 520 to 603.
        J = 520
        For I = 0 To 11
            For I1 = 0 To 6
                FileGet(filenum, LayerInImprovementTable(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' SoilTypeTable(I) is record 630 + I, so records 630 to 639.
        For I = 0 To 9
            J = I + 630
            FileGet(filenum, SoilTypeTable(I), J)
        Next I

        ' The 11 × 7 settlement table is stored row by row from 640, so it covers 640 to 716.
        J = 640
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, SettlementTable(I, I1), J)
                J = J + 1
            Next I1
        Next I

        D1 = SettlementTable(0, 1)
        D1 = SettlementTable(0, 2)

        ' The 11 × 7 improved settlement table covers records 720 to 796.
        J = 720
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, ImprovedSettlementTable(I, I1), J)
                J = J + 1
            Next I1
        Next I


        ' ComName comes from record &H320, which is record 800. Its text is shown in TextBoxC.
        FileGet(filenum, ComName, &H320)

        LINE1 = Len(ComName)
        TextBoxC.Text = ComName


        ' PrintLines uses the same numbers as the records. Entries 1 and 2 take the two text
        ' records unchanged.
        PrintLines(1) = TITLE
        PrintLines(2) = PONP


        ' Every record from 3 to 722 is read again into A and stored in PrintLines under the same
        ' number, so PrintLines(I) mirrors record I. The general format groups thousands and keeps
        ' three decimals, so 1234.5 becomes "1,234.500". The steps that follow overwrite chosen
        ' entries with more specific formats.
        For I = 3 To 722
            FileGet(filenum, A, I)
            PrintLines(I) = Format(A, "###,##0.000")
        Next I

        ' Record 5 holds ConditionTable(2), because the record number is the index plus 3.
        PrintLines(5) = Format(ConditionTable(2), "0")

        ' Likewise, record 17 holds ConditionTable(14).
        PrintLines(17) = Format(ConditionTable(14), "0.000e+00")
        PrintLines(18) = Format(ConditionTable(15), "##0.0")

        PrintLines(18) = Format(ConditionTable(15), "##0.0")

        ' Record 50 holds ConditionTable(47), which is printed with four decimals.
        PrintLines(50) = Format(ConditionTable(47), "##0.0000")

        J = 0
        ' The loop runs ten times, for I = 70, 77, …, 133, writing entries 70 to 139 with the same
        ' row layout as the records. Columns 0 and 5 keep three decimals, columns 1 to 4 keep two,
        ' and column 6 is scientific, so 0.00012 prints as "1.200e-04".
        For I = 70 To 133 Step 7
            PrintLines(I) = Format(LayerInputTable(J, 0), "##0.000")
            PrintLines(I + 1) = Format(LayerInputTable(J, 1), "##0.00")
            PrintLines(I + 2) = Format(LayerInputTable(J, 2), "##0.00")
            PrintLines(I + 3) = Format(LayerInputTable(J, 3), "##0.00")
            PrintLines(I + 4) = Format(LayerInputTable(J, 4), "##0.00")
            PrintLines(I + 5) = Format(LayerInputTable(J, 5), "##0.000")
            PrintLines(I + 6) = Format(LayerInputTable(J, 6), "0.000e+00")
            J = J + 1
        Next I

        J = 0
        ' The loop covers 11 rows, entries 160 to 236. Unlike the input table, column 4 keeps
        ' three decimals, column 5 is scientific and column 6 groups thousands.
        For I = 160 To 230 Step 7
            PrintLines(I) = Format(LayerTable(J, 0), "##0.000")
            PrintLines(I + 1) = Format(LayerTable(J, 1), "##0.00")
            PrintLines(I + 2) = Format(LayerTable(J, 2), "##0.00")
            PrintLines(I + 3) = Format(LayerTable(J, 3), "##0.00")
            PrintLines(I + 4) = Format(LayerTable(J, 4), "##0.000")
            PrintLines(I + 5) = Format(LayerTable(J, 5), "0.000e+00")
            PrintLines(I + 6) = Format(LayerTable(J, 6), "###,##0.000")
            J = J + 1
        Next I

        J = 0
        ' The loop covers 12 rows, entries 250 to 333, with the same column formats as LayerTable.
        For I = 250 To 327 Step 7
            PrintLines(I) = Format(ImprovedLayerTable(J, 0), "##0.000")
            PrintLines(I + 1) = Format(ImprovedLayerTable(J, 1), "##0.00")
            PrintLines(I + 2) = Format(ImprovedLayerTable(J, 2), "##0.00")
            PrintLines(I + 3) = Format(ImprovedLayerTable(J, 3), "##0.00")
            PrintLines(I + 4) = Format(ImprovedLayerTable(J, 4), "##0.000")
            PrintLines(I + 5) = Format(ImprovedLayerTable(J, 5), "0.000e+00")
            PrintLines(I + 6) = Format(ImprovedLayerTable(J, 6), "###,##0.000")
            J = J + 1
        Next I

        '地盤定数（砂質）
        '土の湿潤単位体積重量
        '土の飽和単位体積重量
        '土の粘着力度
        '土の内部摩擦角
        '土の変形係数
        '粘性土の圧密係数
        J = 0
        ' The loop covers 11 rows, entries 640 to 716. Column 2 keeps five decimals, column 3
        ' keeps three, and the other columns keep four.
        For I = 640 To 710 Step 7
            PrintLines(I) = Format(SettlementTable(J, 0), "##0.0000")
            PrintLines(I + 1) = Format(SettlementTable(J, 1), "##0.0000")
            PrintLines(I + 2) = Format(SettlementTable(J, 2), "##0.00000")
            PrintLines(I + 3) = Format(SettlementTable(J, 3), "##0.000")
            PrintLines(I + 4) = Format(SettlementTable(J, 4), "##0.0000")
            PrintLines(I + 5) = Format(SettlementTable(J, 5), "##0.0000")
            PrintLines(I + 6) = Format(SettlementTable(J, 6), "##0.0000")
            J = J + 1
        Next I

        '地盤定数（中間土）
        J = 0
        ' The loop covers 11 rows, entries 720 to 796. Entries 723 to 796 lie beyond the general
        ' pass, so this is the only step that fills them.
        For I = 720 To 790 Step 7
            PrintLines(I) = Format(ImprovedSettlementTable(J, 0), "##0.0000")
            PrintLines(I + 1) = Format(ImprovedSettlementTable(J, 1), "##0.0000")
            PrintLines(I + 2) = Format(ImprovedSettlementTable(J, 2), "##0.00000")
            PrintLines(I + 3) = Format(ImprovedSettlementTable(J, 3), "##0.000")
            PrintLines(I + 4) = Format(ImprovedSettlementTable(J, 4), "##0.0000")
            PrintLines(I + 5) = Format(ImprovedSettlementTable(J, 5), "##0.0000")
            PrintLines(I + 6) = Format(ImprovedSettlementTable(J, 6), "##0.0000")
            J = J + 1
        Next I

        ' OriginalGroundTable(I) is record 350 + I, so index 17 goes to entry 367.
        PrintLines(367) = Format(OriginalGroundTable(17), "##0.0")
        ' In each ground table, entries 17 to 19 are printed with one decimal and entry 23 with
        ' five. The other entries keep the general format.
        PrintLines(368) = Format(OriginalGroundTable(18), "##0.0")
        PrintLines(369) = Format(OriginalGroundTable(19), "##0.0")
        PrintLines(373) = Format(OriginalGroundTable(23), "##0.00000")

        ' ImprovedGroundTable(I) is record 400 + I.
        PrintLines(417) = Format(ImprovedGroundTable(17), "##0.0")
        PrintLines(418) = Format(ImprovedGroundTable(18), "##0.0")
        PrintLines(419) = Format(ImprovedGroundTable(19), "##0.0")
        PrintLines(423) = Format(ImprovedGroundTable(23), "##0.00000")

        ' LowerGroundTable(I) is record 450 + I.
        PrintLines(467) = Format(LowerGroundTable(17), "##0.0")
        PrintLines(468) = Format(LowerGroundTable(18), "##0.0")
        PrintLines(469) = Format(LowerGroundTable(19), "##0.0")
        PrintLines(473) = Format(LowerGroundTable(23), "##0.00000")

        PLANXMIN = 0
        PLANYMIN = 0
        ' The minimum starts at 0, so the result is never positive. When ConditionTable(5) is 0, the
        ' loop does not run and both values stay 0.
        For I = 0 To ConditionTable(5) - 1
            ' For example, x values of 3, -2 and 5 give PLANXMIN = -2. If every x is positive, the
            ' result stays 0.
            PLANXMIN = Math.Min(PLANXMIN, XCoords(0, I))
            PLANYMIN = Math.Min(PLANYMIN, YCoords(0, I))
        Next I

        DWPXMIN = 0
        DWPYMIN = 0
        ' The same rule applies to the second coordinate row, with the point count taken from
        ' ConditionTable(13).
        For I = 0 To ConditionTable(13) - 1
            ' The DWP minimums use row 1 of the shared coordinate arrays. Row 0 belongs to the
            ' plan minimums above.
            DWPXMIN = Math.Min(DWPXMIN, XCoords(1, I))
            DWPYMIN = Math.Min(DWPYMIN, YCoords(1, I))
        Next I

        '仮設構台図　JRP = 1〜15

        If ConditionTable(0) = 1 Or ConditionTable(0) = 2 Then
            ' Within the groups 1-2 and 3-4, JRP = base + 3 × (ConditionTable(4) - 1) + ConditionTable(1),
            ' with a base of 0 or 6. For example, group 3, ConditionTable(4) = 2 and ConditionTable(1) = 2
            ' give 11. Any value outside these cases leaves JRP as it was.
            If ConditionTable(4) = 1 Then
                If ConditionTable(1) = 1 Then
                    JRP = 1
                ElseIf ConditionTable(1) = 2 Then
                    JRP = 2
                ElseIf ConditionTable(1) = 3 Then
                    JRP = 3
                End If
            ElseIf ConditionTable(4) = 2 Then
                If ConditionTable(1) = 1 Then
                    JRP = 4
                ElseIf ConditionTable(1) = 2 Then
                    JRP = 5
                ElseIf ConditionTable(1) = 3 Then
                    JRP = 6
                End If
            End If
        ElseIf ConditionTable(0) = 3 Or ConditionTable(0) = 4 Then
            If ConditionTable(4) = 1 Then
                If ConditionTable(1) = 1 Then
                    JRP = 7
                ElseIf ConditionTable(1) = 2 Then
                    JRP = 8
                ElseIf ConditionTable(1) = 3 Then
                    JRP = 9
                End If
            ElseIf ConditionTable(4) = 2 Then
                If ConditionTable(1) = 1 Then
                    JRP = 10
                ElseIf ConditionTable(1) = 2 Then
                    JRP = 11
                ElseIf ConditionTable(1) = 3 Then
                    JRP = 12
                End If
            End If
        ElseIf ConditionTable(0) = 5 Then
            ' Group 5 ignores ConditionTable(4).
            If ConditionTable(1) = 1 Then
                JRP = 13
            ElseIf ConditionTable(1) = 2 Then
                JRP = 14
            ElseIf ConditionTable(1) = 3 Then
                JRP = 15
            End If
        End If

        ' The file is closed only after the last record has been read. Everything needed later is
        ' held in the shared tables and in PrintLines.
        FileClose(filenum)
        WAKUSEN = 1

        ' The preview opens showing a single column, with the page selector set to 1.
        PrintPreviewControl1.Visible = True
        PrintPreviewControl1.Columns = 1
        NumericUpDown1.Value = 1

        ' All three pairs of group boxes and the six position up-downs start disabled. The
        ' check-box handlers below enable them pair by pair.
        GroupBoxA.Enabled = False
        GroupBoxB.Enabled = False
        GroupBoxC.Enabled = False
        GroupBoxA2.Enabled = False
        GroupBoxB2.Enabled = False
        GroupBoxC2.Enabled = False
        NumericUpDownAX.Enabled = False
        NumericUpDownAY.Enabled = False
        NumericUpDownBX.Enabled = False
        NumericUpDownBY.Enabled = False
        NumericUpDownCX.Enabled = False
        NumericUpDownCY.Enabled = False

        ' The page total stays at 24 in every branch of the contents list below.
        PageTotal = 24

        ' The page numbers are fixed text. When ConditionTable(4) is 1, every page from §1 item 3
        ' onward moves one page later. A change to the report's page layout must be made in both
        ' branches.
        ListBox1.Items.Add("")
        ListBox1.Items.Add(" 　　　目　　　次")
        ListBox1.Items.Add("")
        ListBox1.Items.Add("  1:§1.設計条件")
        ListBox1.Items.Add("  1:　1.基本データ")
        ListBox1.Items.Add("  2:　2.施工機械・敷鉄板")

        ' With ConditionTable(4) = 1, the ground conditions start on page 4 instead of 3. Every
        ' later page number is one higher than in the Else branch.
        If ConditionTable(4) = 1 Then
            ListBox1.Items.Add("  4:　3.地盤条件")
            ListBox1.Items.Add("  5:　4.地盤改良・根入れ長・安全率")
            ListBox1.Items.Add("  6:§2.原地盤の照査")
            ListBox1.Items.Add("  6:　1.敷鉄板を考慮した接地圧の計算")
            ListBox1.Items.Add("  7:　2.原地盤の支持力度の計算")
            ListBox1.Items.Add("  7:　3.原地盤支持力度の照査について")

            ListBox1.Items.Add("  8:　4.その他の検討")
            ListBox1.Items.Add("  9:　5.原地盤の沈下に対する検討")
            ListBox1.Items.Add("  9:　　1）即時沈下の計算式")
            ListBox1.Items.Add(" 10:　　2）原地盤の即時沈下量の計算")
            ListBox1.Items.Add(" 10:　　3）原地盤即時沈下の照査について")

            ' When ConditionTable(1) is 3, the improved-ground section is left out. When it is 2, the
            ' punching check is added, which moves the results list one page later.
            If ConditionTable(1) = 3 Then
                ListBox1.Items.Add(" 11:§3.照査結果一覧")
            Else
                ListBox1.Items.Add(" 11:§3.改良地盤の照査")
                ListBox1.Items.Add(" 11:　1.敷鉄板を考慮した接地圧の計算")
                ListBox1.Items.Add(" 12:　2.改良地盤支持力度の計算")
                ListBox1.Items.Add(" 12:　3.改良地盤支持力度の照査について")

                ListBox1.Items.Add(" 13:　4.その他の検討")
                ListBox1.Items.Add(" 14:　5.下部地盤の照査")
                ListBox1.Items.Add(" 14:　　1）下部地盤に作用する接地圧の算定")
                ListBox1.Items.Add(" 15:    2）下部地盤の支持力度の計算")
                ListBox1.Items.Add(" 16:    3）下部地盤支持力度の照査について")
                ListBox1.Items.Add(" 17:　6.改良地盤の沈下に対する検討")
                ListBox1.Items.Add(" 17:　　1）即時沈下の計算式")
                ListBox1.Items.Add(" 18:　　2）改良地盤の即時沈下量の計算")
                ListBox1.Items.Add(" 18:　　3）改良地盤即時沈下の照査について")
                If ConditionTable(1) = 2 Then
                    ListBox1.Items.Add(" 19:　7.パンチング破壊の照査")
                    ListBox1.Items.Add(" 20:§4.照査結果一覧")
                Else
                    ListBox1.Items.Add(" 19:§4.照査結果一覧")
                End If
            End If


        Else
            ListBox1.Items.Add("  3:　3.地盤条件")
            ListBox1.Items.Add("  4:　4.地盤改良・根入れ長・安全率")
            ListBox1.Items.Add("  5:§2.原地盤の照査")
            ListBox1.Items.Add("  5:　1.敷鉄板を考慮した接地圧の計算")
            ListBox1.Items.Add("  6:　2.原地盤の支持力度の計算")
            ListBox1.Items.Add("  6:　3.原地盤支持力度の照査について")

            ListBox1.Items.Add("  7:　4.その他の検討")
            ListBox1.Items.Add("  8:　5.原地盤の沈下に対する検討")
            ListBox1.Items.Add("  8:　　1）即時沈下の計算式")
            ListBox1.Items.Add("  9:　　2）原地盤の即時沈下量の計算")
            ListBox1.Items.Add("  9:　　3）原地盤即時沈下の照査について")

            If ConditionTable(1) = 3 Then
                ListBox1.Items.Add(" 10:§3.照査結果一覧")
            Else
                ListBox1.Items.Add(" 10:§3.改良地盤の照査")
                ListBox1.Items.Add(" 10:　1.敷鉄板を考慮した接地圧の計算")
                ListBox1.Items.Add(" 11:　2.改良地盤支持力度の計算")
                ListBox1.Items.Add(" 11:　3.改良地盤支持力度の照査について")
                ListBox1.Items.Add(" 12:　4.その他の検討")
                ListBox1.Items.Add(" 13:　5.下部地盤の照査")
                ListBox1.Items.Add(" 13:　　1）下部地盤に作用する接地圧の算定")
                ListBox1.Items.Add(" 14:    2）下部地盤の支持力度の計算")
                ListBox1.Items.Add(" 15:    3）下部地盤支持力度の照査について")
                ListBox1.Items.Add(" 16:　6.改良地盤の沈下に対する検討")
                ListBox1.Items.Add(" 16:　　1）即時沈下の計算式")
                ListBox1.Items.Add(" 17:　　2）改良地盤の即時沈下量の計算")
                ListBox1.Items.Add(" 17:　　3）改良地盤即時沈下の照査について")
                If ConditionTable(1) = 2 Then
                    ListBox1.Items.Add(" 18:　7.パンチング破壊の照査")
                    ListBox1.Items.Add(" 19:§4.照査結果一覧")
                Else
                    ListBox1.Items.Add(" 18:§4.照査結果一覧")
                End If
            End If

        End If

        ' PLANX and PLANY start at 0 each time the form loads.
        PLANX = 0
        PLANY = 0
    End Sub

    ''' <summary>
    ''' Each letter's check box controls two group boxes together, so the pair is always enabled or
    ''' disabled as one.
    ''' </summary>
    Private Sub CheckBoxA_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxA.CheckedChanged
        GroupBoxA.Enabled = CheckBoxA.Checked
        GroupBoxA2.Enabled = CheckBoxA.Checked
    End Sub

    Private Sub CheckBoxB_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxB.CheckedChanged
        GroupBoxB.Enabled = CheckBoxB.Checked
        GroupBoxB2.Enabled = CheckBoxB.Checked
    End Sub

    Private Sub CheckBoxC_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxC.CheckedChanged
        GroupBoxC.Enabled = CheckBoxC.Checked
        GroupBoxC2.Enabled = CheckBoxC.Checked
    End Sub

    ''' <summary>
    ''' The "S" check boxes enable the X and Y up-downs for the same letter as a pair.
    ''' </summary>
    Private Sub CheckBoxAS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAS.CheckedChanged
        NumericUpDownAX.Enabled = CheckBoxAS.Checked
        NumericUpDownAY.Enabled = CheckBoxAS.Checked
    End Sub

    Private Sub CheckBoxBS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxBS.CheckedChanged
        NumericUpDownBX.Enabled = CheckBoxBS.Checked
        NumericUpDownBY.Enabled = CheckBoxBS.Checked
    End Sub

    Private Sub CheckBoxCS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCS.CheckedChanged
        NumericUpDownCX.Enabled = CheckBoxCS.Checked
        NumericUpDownCY.Enabled = CheckBoxCS.Checked
    End Sub

    ''' <summary>
    ''' The list drops open as soon as the box gets focus, whether by mouse or by keyboard. The same
    ''' applies to the other combo boxes below.
    ''' </summary>
    Private Sub ComboBoxA1_Enter(sender As Object, e As EventArgs) Handles ComboBoxA1.Enter
        ComboBoxA1.DroppedDown = True
    End Sub

    Private Sub ComboBoxA2_Enter(sender As Object, e As EventArgs) Handles ComboBoxA2.Enter
        ComboBoxA2.DroppedDown = True
    End Sub

    Private Sub ComboBoxB1_Enter(sender As Object, e As EventArgs) Handles ComboBoxB1.Enter
        ComboBoxB1.DroppedDown = True
    End Sub

    Private Sub ComboBoxB2_Enter(sender As Object, e As EventArgs) Handles ComboBoxB2.Enter
        ComboBoxB2.DroppedDown = True
    End Sub

    Private Sub ComboBoxC_Enter(sender As Object, e As EventArgs) Handles ComboBoxC.Enter
        ComboBoxC.DroppedDown = True
    End Sub

    Private Sub ComboBox6_Enter(sender As Object, e As EventArgs) Handles ComboBox6.Enter
        ComboBox6.DroppedDown = True
    End Sub

End Class
