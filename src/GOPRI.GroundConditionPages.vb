' Two PrintPage handlers of the GOPRI form draw report sections 3 and 4. Section 3 is a soil-layer
' property table with the initial groundwater depth and a schematic. Section 4 is a table of
' ground improvement, effective embedment and safety factors, followed by a second schematic. Each
' handler advances the shared page counter PNO and runs the common page routines. It then lays
' text out against column rules in the shared LINEX array and their midpoints in ColumnCentres,
' tracking running y positions in the J1–J7 fields. Values come from fixed PrintLines indices and
' options from ConditionTable and SoilTypeTable, so these must be filled before printing starts.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class GOPRI
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws section 3: a three-to-four-line header over nine columns, one row per soil layer, the
    ''' groundwater depth and a schematic. The layer count ConditionTable(26) sets the table height,
    ''' and everything below the table shifts with it.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument3.PrintPage
        ' PNO is advanced before PageNumber runs, so the printed number counts this page.
        PNO = PNO + 1

        PrintArea(e.Graphics)

        Call DateTime(e.Graphics)

        Call PageNumber(e.Graphics)

        Call PageFooter(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            J1 = 116
            J3 = 24
            ' LINEX(1..10) are the ten vertical rules bounding nine columns. ColumnCentres(n) is
            ' the midpoint of rules n and n+1; for example, column 1 is (96 + 140) / 2 = 118.
            ' Headings and row numbers are centred there with stringFormat01.
            LINEX(1) = 96
            LINEX(2) = 140
            LINEX(3) = 204
            LINEX(4) = 268
            LINEX(5) = 352
            LINEX(6) = 436
            LINEX(7) = 508
            LINEX(8) = 580
            LINEX(9) = 648
            LINEX(10) = 736
            For I = 1 To 9
                ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            Next I

            .DrawString("  3.　地盤条件", FONTAP, Brushes.Black, 116, J1)

            ' Header text lies between y 140 and 212 inside the box from 136 to 232. Labels with
            ' fewer lines start lower, so each column's stack sits near the middle of the box.
            .DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), 176, stringFormat01)

            .DrawString("層厚", FONTAP, Brushes.Black, ColumnCentres(2), 152, stringFormat01)
            .DrawString("Ｔ", FONTAP, Brushes.Black, ColumnCentres(2), 176, stringFormat01)
            .DrawString("(m)", FONTAP, Brushes.Black, ColumnCentres(2), 200, stringFormat01)

            .DrawString("土質", FONTAP, Brushes.Black, ColumnCentres(3), 164, stringFormat01)
            .DrawString("種類", FONTAP, Brushes.Black, ColumnCentres(3), 188, stringFormat01)

            .DrawString("土の湿潤", FONTAP, Brushes.Black, ColumnCentres(4), 140, stringFormat01)
            .DrawString("単位重量", FONTAP, Brushes.Black, ColumnCentres(4), 164, stringFormat01)
            .DrawString("γ", FONTAP, Brushes.Black, ColumnCentres(4), 188, stringFormat01)
            .DrawString("(kN/m3)", FONTAP, Brushes.Black, ColumnCentres(4), 212, stringFormat01)

            .DrawString("土の水中", FONTAP, Brushes.Black, ColumnCentres(5), 140, stringFormat01)
            .DrawString("単位重量", FONTAP, Brushes.Black, ColumnCentres(5), 164, stringFormat01)
            .DrawString("γ'", FONTAP, Brushes.Black, ColumnCentres(5), 188, stringFormat01)
            .DrawString("(kN/m3)", FONTAP, Brushes.Black, ColumnCentres(5), 212, stringFormat01)

            .DrawString("内　部", FONTAP, Brushes.Black, ColumnCentres(6), 140, stringFormat01)
            .DrawString("摩擦角", FONTAP, Brushes.Black, ColumnCentres(6), 164, stringFormat01)
            .DrawString("φ", FONTAP, Brushes.Black, ColumnCentres(6), 188, stringFormat01)
            .DrawString("(度)", FONTAP, Brushes.Black, ColumnCentres(6), 212, stringFormat01)

            .DrawString("粘着力", FONTAP, Brushes.Black, ColumnCentres(7), 152, stringFormat01)
            .DrawString("Ｃ", FONTAP, Brushes.Black, ColumnCentres(7), 176, stringFormat01)
            .DrawString("(kN/㎡)", FONTAP, Brushes.Black, ColumnCentres(7), 200, stringFormat01)

            .DrawString("ﾎﾟｱｿﾝ", FONTAP, Brushes.Black, ColumnCentres(8), 152, stringFormat01)
            .DrawString("比", FONTAP, Brushes.Black, ColumnCentres(8), 176, stringFormat01)
            .DrawString("ν", FONTAP, Brushes.Black, ColumnCentres(8), 200, stringFormat01)

            .DrawString("変　形", FONTAP, Brushes.Black, ColumnCentres(9), 140, stringFormat01)
            .DrawString("係　数", FONTAP, Brushes.Black, ColumnCentres(9), 164, stringFormat01)
            .DrawString("Ｅ'", FONTAP, Brushes.Black, ColumnCentres(9), 188, stringFormat01)
            .DrawString("(kN/㎡)", FONTAP, Brushes.Black, ColumnCentres(9), 212, stringFormat01)

            J5 = 236
            J6 = 70
            ' Each layer reads seven consecutive PrintLines entries starting at 70: J6 is
            ' thickness, J6+1 and J6+2 are the two unit weights, and J6+3 to J6+6 fill the last
            ' four columns. Layer 2 therefore reads 77 to 83. Rows start at y 236 and move down by
            ' J3 = 24, and when ConditionTable(26) is 0 no rows are drawn.
            For I = 1 To ConditionTable(26)

                .DrawString(CStr(I), FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)

                ' Values are anchored 4 left of their column's right rule, so LINEX(3) - 4 puts
                ' thickness in column 2. The alignment comes from stringFormat02.
                .DrawString(PrintLines(J6), FONTAP, Brushes.Black, LINEX(3) - 4, J5, stringFormat02)

                If SoilTypeTable(I - 1) = 1 Then
                    .DrawString("砂質土", FONTAP, Brushes.Black, ColumnCentres(3), J5, stringFormat01)
                Else
                    .DrawString("粘性土", FONTAP, Brushes.Black, ColumnCentres(3), J5, stringFormat01)
                End If

                .DrawString(PrintLines(J6 + 1), FONTAP, Brushes.Black, LINEX(5) - 4, J5, stringFormat02)

                .DrawString(PrintLines(J6 + 2), FONTAP, Brushes.Black, LINEX(6) - 4, J5, stringFormat02)

                For I1 = 3 To 6
                    ' The right rule LINEX(I1 + 4) maps offsets 3 to 6 onto LINEX(7) to LINEX(10),
                    ' which are the right edges of columns 6 to 9.
                    .DrawString(PrintLines(J6 + I1), FONTAP, Brushes.Black, LINEX(I1 + 4) - 4, J5, stringFormat02)
                Next I1

                J6 = J6 + 7
                J5 = J5 + J3
            Next I

            ' J2 is the bottom rule: 232 plus one 24-step per layer. With three layers J2 = 304,
            ' so rules fall at 232, 256, 280 and 304, and rows at 236, 260 and 284 sit 4 below
            ' each rule. The vertical rules run from the header top at 136 down to J2.
            J2 = 232 + J3 * (ConditionTable(26) + 0)
            .DrawLine(Pens.Black, LINEX(1), 136, LINEX(10), 136)
            For I = 232 To J2 Step J3
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(10), I)
            Next I
            For I = 1 To 10
                .DrawLine(Pens.Black, LINEX(I), 136, LINEX(I), J2)

            Next I

            ' The groundwater line sits one row below the grid. Its value ends just left of
            ' LINEX(6), and the unit starts at LINEX(6).
            J4 = J2 + J3

            .DrawString("地表面から初期水位までの深さ：TW ＝ ", FONTAP, Brushes.Black, 132, J4)
            .DrawString(PrintLines(21), FONTAP, Brushes.Black, LINEX(6) - 4, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, LINEX(6), J4, stringFormat03)


            J4 = J2 + J3 * 2
            ' The caption number depends on ConditionTable(0): 1 or 2 print 1.4, anything else 1.3.
            If ConditionTable(0) = 1 Or ConditionTable(0) = 2 Then
                .DrawString("図－1.4　模　式　図", FONTAP, Brushes.Black, 430, J4 + 330, stringFormat01)
            Else
                .DrawString("図－1.3　模　式　図", FONTAP, Brushes.Black, 430, J4 + 330, stringFormat01)
            End If
            ' VIEW1 receives only the Graphics, so placement, scale and image path go through
            ' PLANX, PLANY, VIEWSCALE and GRAPPATH, which are set just before the call. The figure
            ' origin is 50 below J4, and the caption above is 330 below J4.
            PLANX = 150
            PLANY = J4 + 50
            VIEWSCALE = 0.7
            GRAPPATH = GRAPPATH7
            Call VIEW1(e.Graphics)

        End With
    End Sub

    ''' <summary>
    ''' Draws section 4 as a four-column table (item, symbol, unit, value) made of three blocks
    ''' whose row counts depend on ConditionTable(1). A schematic chosen by the same value follows
    ''' the table.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument4.PrintPage
        PNO = PNO + 1

        PrintArea(e.Graphics)

        Call DateTime(e.Graphics)

        Call PageNumber(e.Graphics)

        Call PageFooter(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Rules LINEX(1) to LINEX(5) bound the four columns, and centres are computed only for
            ' columns 1 to 4. For example, the symbol column is centred at (420 + 468) / 2 = 444.
            LINEX(1) = 132
            LINEX(2) = 420
            LINEX(3) = 468
            LINEX(4) = 532
            LINEX(5) = 660
            LINEX(6) = 664
            For I = 1 To 4
                ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            Next I

            J1 = 116
            J3 = 24

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            J4 = J1 + J3 * 0
            .DrawString("  4.　地盤改良・根入れ長・安全率", FONTAP, Brushes.Black, 116, J4)

            J4 = J1 + J3 * 1
            .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, ColumnCentres(1), J4, stringFormat01)
            .DrawString("記号", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString("単位", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
            .DrawString("数　 　 値", FONTAP, Brushes.Black, ColumnCentres(4), J4, stringFormat01)

            J4 = J1 + J3 * 2
            .DrawString("＊　地盤改良　＊", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            ' ConditionTable(1) = 3 prints a single dashed row and starts the next block at row 4.
            ' Otherwise six property rows are printed and the next block starts at row 9. J7
            ' always carries the y of the next block heading.
            If ConditionTable(1) = 3 Then
                J4 = J1 + J3 * 3
                .DrawString("地盤改良しない", FONTAP, Brushes.Black, LINEX(1) + 0, J4)
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(4), J4, stringFormat01)
                J4 = J1 + J3 * 4
                J7 = J1 + J3 * 4
            Else
                J4 = J1 + J3 * 3
                .DrawString("改良地盤改良厚さ", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("Ｈ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                ' Values are placed 8 left of LINEX(5), the table's right rule, while symbols and
                ' units are centred in columns 2 and 3.
                .DrawString(PrintLines(22), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J4 = J1 + J3 * 4
                .DrawString("改良地盤一軸圧縮強度", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("qu", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(23), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J4 = J1 + J3 * 5
                .DrawString("改良地盤内部摩擦角", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("φ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(24), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("度", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J4 = J1 + J3 * 6
                .DrawString("改良地盤ポアソン比", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("ν", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(50), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J4 = J1 + J3 * 7
                .DrawString("改良地盤変形係数", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("Ｅ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(30), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J4 = J1 + J3 * 8
                .DrawString("改良地盤荷重分散角度", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("θ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(25), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("度", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J7 = J1 + J3 * 9
            End If

            ' Each block heading is drawn at the previous block's J7. With improvement, that is
            ' 116 + 24 * 9 = 332, and the embedment rows below fall at 356, 380 and 404.
            J2 = J7
            J4 = J2
            .DrawString("＊　有効根入れ長　＊", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            J4 = J2 + J3 * 1
            .DrawString("原地盤の有効根入れ長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("Df", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(31), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            ' Without improvement only Df is printed and the next block starts two rows down.
            ' Otherwise Df1 and Df2 follow, and the next block starts four rows down.
            If ConditionTable(1) = 3 Then
                J7 = J2 + J3 * 2
            Else
                J4 = J2 + J3 * 2
                .DrawString("改良地盤の有効根入れ長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("Df1", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(32), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

                J4 = J2 + J3 * 3
                .DrawString("改良地盤の支持地盤の有効根入れ長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("Df2", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(33), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J7 = J2 + J3 * 4
            End If


            ' Traced for ConditionTable(1) = 1: this heading lands at 428, Fs at 452 and Sea at
            ' 476. J7 then becomes 500, so the grid's last rule is at 497.
            J2 = J7
            J4 = J2
            .DrawString("＊　安全率　＊", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            J4 = J2 + J3 * 1
            .DrawString("支持地盤の安全率", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("Fs", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(26), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J2 + J3 * 2
            .DrawString("許容即時沈下量", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("Sea", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(27), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            ' The third safety row is added only when ConditionTable(1) = 2, and J7 is advanced to
            ' match so the grid covers it.
            If ConditionTable(1) = 2 Then
                J4 = J2 + J3 * 3
                .DrawString("パンチング破壊安全率", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("Fsp", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(28), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J7 = J2 + J3 * 4
            Else
                J7 = J2 + J3 * 3
            End If


            PLANY = J7 + 5

            ' The grid starts 3 above the column header row (116 + 24 - 3 = 137) and steps 24 to
            ' J7 - 3, so each text row sits just below a rule. Without improvement and with
            ' ConditionTable(1) other than 2, J7 goes 212, 260, 332 and the rules run from 137 to 329.
            J2 = J1 + J3 * 1 - 3
            J7 = J7 - 3
            For I = J2 To J7 Step J3
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(5), I)
            Next I
            For I = 1 To 5
                .DrawLine(Pens.Black, LINEX(I), J2, LINEX(I), J7)
            Next I

            ' This caption number follows ConditionTable(4), not the improvement type used for the
            ' figure.
            If ConditionTable(4) = 1 Then
                ' The caption sits 400 below the figure origin set below (J4 + 470 against J4 +
                ' 70). J4 still holds the y of the last safety row written, Sea or Fsp.
                .DrawString("図－1.5　模　式　図", FONTAP, Brushes.Black, 420, J4 + 470, stringFormat01)
            Else
                .DrawString("図－1.4　模　式　図", FONTAP, Brushes.Black, 420, J4 + 470, stringFormat01)
            End If
            ' The figure is placed 70 below the last row written. ConditionTable(1) chooses the path:
            ' 1 uses GRAPPATH41, 2 uses GRAPPATH28, any other value uses GRAPPATH36.
            If ConditionTable(1) = 1 Then
                PLANX = 150
                PLANY = J4 + 70
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH41
                Call VIEW1(e.Graphics)
            ElseIf ConditionTable(1) = 2 Then
                PLANX = 150
                PLANY = J4 + 70
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH28
                Call VIEW1(e.Graphics)
            Else
                PLANX = 150
                PLANY = J4 + 70
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH36
                Call VIEW1(e.Graphics)
            End If
        End With
    End Sub


End Class
