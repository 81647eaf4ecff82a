' Two print handlers of the GOPRI form draw calculation pages. One lays out the table of immediate
' settlement for the original ground and checks it against the allowed value. The other derives
' the crawler or outrigger contact pressure with impact, spreads it under the steel plates, and
' then draws a diagram. Each handler raises the shared page counter, draws the common frame, date,
' page number and footer, and then places pre-formatted strings from PrintLines at fixed indexes.
' Column edges and cursors live in shared fields (LINEX, ColumnCentres, J*, Y5) that each handler
' assigns before use. No values are calculated here, so PrintLines, ConditionTable and
' OriginalGroundTable must be filled before printing starts.
Imports System.Drawing.Printing


Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Draws the original-ground settlement page: a layer table, a table of settlement per layer
    ''' with its total, and the verdict.
    ''' </summary>
    Private Sub PrintDocument9_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument9.PrintPage
        Dim g As Graphics
        ' PNO is raised before PageNumber runs, so the number drawn is this page's own.
        PNO += 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNumber(e.Graphics)
        PageFooter(e.Graphics)
        g = e.Graphics
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        J1 = 116
        J3 = 24
        ' LINEX(1) to LINEX(10) are the vertical rules of the first table. LINEX(11) to LINEX(13)
        ' serve the second table, which also reuses LINEX(1) and LINEX(2) for its No column.
        LINEX(1) = 96
        LINEX(2) = 140
        LINEX(3) = 210
        LINEX(4) = 280
        LINEX(5) = 350
        LINEX(6) = 420
        LINEX(7) = 490
        LINEX(8) = 560
        LINEX(9) = 664
        LINEX(10) = 736
        LINEX(11) = 236
        LINEX(12) = 332
        LINEX(13) = 420

        ' Centres of the first nine columns are midpoints of neighbouring edges, for example (96 +
        ' 140) / 2 = 118 for No. The loop reads up to LINEX(10).
        I = 1
        Do
            ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            I = I + 1
        Loop While I <= 9
        ' Centres of the second table's three value columns: (140+236)/2 = 188, (236+332)/2 = 284
        ' and (332+420)/2 = 376.
        ColumnCentres(10) = (LINEX(2) + LINEX(11)) / 2
        ColumnCentres(11) = (LINEX(11) + LINEX(12)) / 2
        ColumnCentres(12) = (LINEX(12) + LINEX(13)) / 2

        J1 = 116 : J3 = 24
        J4 = J1 + J3
        X5 = 148 : X6 = 312

        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        Y5 = J1 + J3 * 1
        g.DrawString("2) 即時沈下量の計算", FONTAP, Brushes.Black, 116 + 26, J1)

        J4 = J1 + J3 * 1
        ' Each symbol is drawn with stringFormat02 at LINEX(4), and its description is drawn from
        ' the same x. Values follow the same pattern at LINEX(8) with stringFormat02 and
        ' stringFormat03.
        g.DrawString("B  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：敷鉄板の短辺長", FONTAP, Brushes.Black, LINEX(4), J4)
        g.DrawString("B ＝ PB ＝ ", FONTAP, Brushes.Black, LINEX(7), J4, stringFormat02)
        g.DrawString(PrintLines(15), FONTAP, Brushes.Black, LINEX(8), J4, stringFormat02)
        g.DrawString(" ｍ", FONTAP, Brushes.Black, LINEX(8), J4, stringFormat03)
        J4 = J1 + J3 * 2
        g.DrawString("L  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：敷鉄板の長辺長", FONTAP, Brushes.Black, LINEX(4), J4)
        g.DrawString("L ＝ PL ＝ ", FONTAP, Brushes.Black, LINEX(7), J4, stringFormat02)
        g.DrawString(PrintLines(16), FONTAP, Brushes.Black, LINEX(8), J4, stringFormat02)
        g.DrawString(" ｍ", FONTAP, Brushes.Black, LINEX(8), J4, stringFormat03)

        J4 = J1 + J3 * 3
        g.DrawString("q  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        ' The q shown here is the under-plate pressure Pmax' held in PrintLines(351).
        g.DrawString("：敷鉄板下面の接地圧" & "  q ＝ Pmax'" & " ＝ " & PrintLines(351) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), J4)

        J4 = J1 + J3 * 4
        ' Headings that take one line sit at +28, and two-line headings sit at +16 and +40, so
        ' both kinds centre in the 48-pixel header band.
        g.DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), J4 + 28, stringFormat01)
        g.DrawString("層厚", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 16, stringFormat01)
        g.DrawString("T(m)", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 40, stringFormat01)
        g.DrawString("深度", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 16, stringFormat01)
        g.DrawString("H(m)", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 40, stringFormat01)
        g.DrawString("d", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 16, stringFormat01)
        g.DrawString("H/B", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 40, stringFormat01)
        g.DrawString("F1", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 28, stringFormat01)
        g.DrawString("F2", FONTAP, Brushes.Black, ColumnCentres(6), J4 + 28, stringFormat01)
        g.DrawString("ﾎﾟｱｿﾝ比", FONTAP, Brushes.Black, ColumnCentres(7), J4 + 16, stringFormat01)
        g.DrawString("ν", FONTAP, Brushes.Black, ColumnCentres(7), J4 + 40, stringFormat01)
        g.DrawString("変形係数", FONTAP, Brushes.Black, ColumnCentres(8), J4 + 16, stringFormat01)
        g.DrawString("Ｅ(kN/㎡)", FONTAP, Brushes.Black, ColumnCentres(8), J4 + 40, stringFormat01)
        g.DrawString("Is", FONTAP, Brushes.Black, ColumnCentres(9), J4 + 28, stringFormat01)

        ' The first data row starts at J4+64, which is 16 below the rule drawn at I2 = J4+60.
        J5 = J4 + 64 - 0
        ' Start slots for the first layer are thickness 160, depth 238, d/F1/F2/Is at 643 to 646,
        ' and ν/E at 164 to 165. Layer 2 therefore reads 167, 239, 650 and 171.
        J6 = 160
        J7 = 238
        J8 = 643
        J9 = 164
        ' Each layer's values sit 7 slots apart in PrintLines, which is why J6, J8, J9 and J10 all
        ' step by 7. Depths (J7) are packed one per slot. The row count is ConditionTable(53) + 1, so
        ' a value of -1 prints no rows.
        For I = 1 To ConditionTable(53) + 1
            ' Values are drawn 4 pixels inside the right edge of their column.
            g.DrawString(I, FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)
            g.DrawString(PrintLines(J6), FONTAP, Brushes.Black, LINEX(3) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J7), FONTAP, Brushes.Black, LINEX(4) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J8), FONTAP, Brushes.Black, LINEX(5) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J8 + 1), FONTAP, Brushes.Black, LINEX(6) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J8 + 2), FONTAP, Brushes.Black, LINEX(7) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J9), FONTAP, Brushes.Black, LINEX(8) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J9 + 1), FONTAP, Brushes.Black, LINEX(9) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J8 + 3), FONTAP, Brushes.Black, LINEX(10) - 4, J5, stringFormat02)
            J5 = J5 + J3
            J6 = J6 + 7
            J7 = J7 + 1
            J8 = J8 + 7
            J9 = J9 + 7
        Next

        ' Example: with ConditionTable(53) = 2 there are three rows, so J2 = I2 + 72. The rules
        ' then fall at I2, I2+24, I2+48 and I2+72, which closes all three rows. The step of 24
        ' matches the row height J3.
        I2 = J4 + 60 - 0
        J2 = I2 + J3 * (ConditionTable(53) + 1)

        ' The header band runs from J4+12 down to I2, which is 48 pixels.
        g.DrawLine(Pens.Black, LINEX(1), J4 + 12, LINEX(10), J4 + 12)
        For I = I2 To J2 Step 24
            g.DrawLine(Pens.Black, LINEX(1), I, LINEX(10), I)
        Next
        ' Every edge from LINEX(1) to LINEX(10) runs from the header top to the table bottom, so
        ' the first table has nine columns.
        For I = 1 To 10
            g.DrawLine(Pens.Black, LINEX(I), J4 + 12, LINEX(I), J2)
        Next

        ' The second table starts one row height below the end of the first, so its position
        ' follows the layer count.
        J4 = J2 + 24
        g.DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), J4 + 28, stringFormat01)
        ' The shared heading is centred on LINEX(11), the boundary between the two Is columns it
        ' spans.
        g.DrawString("即時沈下係数", FONTAP, Brushes.Black, LINEX(11), J4 + 16, stringFormat01)
        g.DrawString("Is(Hi,νi)", FONTAP, Brushes.Black, ColumnCentres(10), J4 + 40, stringFormat01)
        g.DrawString("Is(Hi-1,νi)", FONTAP, Brushes.Black, ColumnCentres(11), J4 + 40, stringFormat01)
        g.DrawString("沈下量", FONTAP, Brushes.Black, ColumnCentres(12), J4 + 16, stringFormat01)
        g.DrawString("Se(ｍ)", FONTAP, Brushes.Black, ColumnCentres(12), J4 + 40, stringFormat01)

        J5 = J4 + 64 - 0
        ' Per layer, slots 640, 641 and 642 hold Is(Hi), Is(Hi-1) and Se. They use the same stride
        ' of 7 as the first table's slots 643 onward.
        J10 = 640
        For I = 1 To ConditionTable(53) + 1
            g.DrawString(I, FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)
            g.DrawString(PrintLines(J10), FONTAP, Brushes.Black, LINEX(11) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J10 + 1), FONTAP, Brushes.Black, LINEX(12) - 4, J5, stringFormat02)
            g.DrawString(PrintLines(J10 + 2), FONTAP, Brushes.Black, LINEX(13) - 4, J5, stringFormat02)
            J5 = J5 + J3
            J10 = J10 + 7
        Next
        ' The total row follows the last layer row. Its label is centred across LINEX(1) to
        ' LINEX(12).
        g.DrawString("合計沈下量", FONTAP, Brushes.Black, (LINEX(1) + LINEX(12)) / 2, J5, stringFormat01)
        g.DrawString(PrintLines(373), FONTAP, Brushes.Black, LINEX(13) - 4, J5, stringFormat02)

        ' J4 becomes the top rule. J2 is that top plus 48 for the header, plus 24 for each layer,
        ' plus 24 for the total row. Example: with 3 layers, J2 = J4 + 72 + 72.
        J4 = J4 + 12 - 0 : J2 = J4 + 72 + J3 * (ConditionTable(53) + 1) - 0
        ' J3 is reused here as the first body rule, so it no longer holds the row height. The loop
        ' below uses a literal 24 for that reason.
        J3 = J4 + 48 - 0
        g.DrawLine(Pens.Black, LINEX(1), J4, LINEX(13), J4)
        ' This half-height rule runs only under the spanning coefficient heading, from LINEX(2) to
        ' LINEX(12).
        g.DrawLine(Pens.Black, LINEX(2), J4 + 24, LINEX(12), J4 + 24)
        For I = J3 To J2 Step 24
            g.DrawLine(Pens.Black, LINEX(1), I, LINEX(13), I)
        Next
        g.DrawLine(Pens.Black, LINEX(1), J4, LINEX(1), J2)
        ' The LINEX(2) and LINEX(11) edges stop one row short, so the total row is a single cell
        ' from LINEX(1) to LINEX(12). LINEX(11) also starts below the spanning heading.
        g.DrawLine(Pens.Black, LINEX(2), J4, LINEX(2), J2 - 24)
        g.DrawLine(Pens.Black, LINEX(11), J4 + 24, LINEX(11), J2 - 24)
        g.DrawLine(Pens.Black, LINEX(12), J4, LINEX(12), J2)
        g.DrawLine(Pens.Black, LINEX(13), J4, LINEX(13), J2)

        ' Section 3 is placed 24 below the second table, so it moves with the number of layers.
        Y5 = J2 + 24
        g.DrawString("3) 即時沈下量照査について", FONTAP, Brushes.Black, 116 + 26, Y5)
        g.DrawString("  原地盤の即時沈下量に対する安全性を確認する。", FONTAP, Brushes.Black, 116 + 40, Y5 + 20)
        g.DrawString("・原地盤の即時沈下量 ", FONTAP, Brushes.Black, 116 + 68, Y5 + 40)
        g.DrawString("Se  ＝ " & PrintLines(373) & " ｍ", FONTAP, Brushes.Black, 350, Y5 + 40, stringFormat03)
        g.DrawString("・許容即時沈下量 ", FONTAP, Brushes.Black, 116 + 68, Y5 + 60)
        g.DrawString("Sea ＝ " & PrintLines(27) & " ｍ", FONTAP, Brushes.Black, 350, Y5 + 60, stringFormat03)
        Y5 = Y5 + 92
        ' The verdict is not compared here. An OriginalGroundTable(22) of 0 prints the black
        ' "safe" line. Any other value prints the red line that calls for ground improvement.
        If OriginalGroundTable(22) = 0 Then
            g.DrawString("・判定" & "　　" & "Sea ≧ Se で沈下に対しては安全となる。", FONTAP, Brushes.Black, 116 + 68, Y5)
        Else
            g.DrawString("・判定" & "　　" & "Sea ＜ Se で沈下に対しては不安定で地盤改良等が必要となる。", FONTAP, Brushes.Red, 116 + 68, Y5)
        End If

        ' Only the local reference is cleared. The Graphics object belongs to the print event.
        g = Nothing
    End Sub
    ''' <summary>
    ''' Draws the improved-ground page. It shows the impact pressure, its spread over the effective
    ''' plate area, and a diagram chosen from the conditions.
    ''' </summary>
    Private Sub PrintDocument10_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument10.PrintPage
        Dim g As Graphics
        PNO += 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNumber(e.Graphics)
        PageFooter(e.Graphics)
        g = e.Graphics

        ' On this page LINEX holds indent positions rather than table edges. Symbols are drawn
        ' with stringFormat02 at LINEX(5), and their descriptions start at LINEX(6), 3 pixels to
        ' the right.
        LINEX(1) = 120
        LINEX(2) = 142
        LINEX(3) = 156
        LINEX(4) = 184
        LINEX(5) = 255
        LINEX(6) = 258
        LINEX(7) = 312

        J1 = 116 : J3 = 24
        J4 = J1 + J3
        X5 = 188 : Y5 = 196 : X6 = 312
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        g.DrawString("§3.　改良地盤の照査", FONTAP, Brushes.Black, 116, J1)


        J4 = J1 + J3 * 1
        g.DrawString("1.　敷鉄板を考慮した接地圧の計算", FONTAP, Brushes.Black, LINEX(1), J4)

        Y5 = J1 + J3 * 2
        ' A ConditionTable(0) of 2 selects outrigger wording. Any other value selects crawler
        ' wording.
        If ConditionTable(0) = 2 Then
            ANS1 = "アウトリガ"
        Else
            ANS1 = "クローラ"
        End If
        g.DrawString("衝撃を考慮した" & ANS1 & "の最大接地圧", FONTAP, Brushes.Black, LINEX(1) + 10, Y5)

        Y5 = J1 + J3 * 3
        DAT1 = "Pmax "
        DAT2 = "Pmax ＝ " & PrintLines(400) & " kN/㎡"
        DAT3 = "：" & ANS1 & "の最大接地圧     "
        ' LINE1 is the width of "Pmax ". The continuation lines starting with "＝" are drawn at
        ' LINEX(4) + LINE1, so they line up after the symbol.
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE3 = g.MeasureString(DAT3, FONTAP).Width
        LINE4 = g.MeasureString(DAT2, FONTAP).Width

        g.DrawString("Pmax ＝ ( 1 + i ) × P ", FONTAP, Brushes.Black, LINEX(4), Y5)
        ' i comes from PrintLines(12), P from PrintLines(11), and the result Pmax from
        ' PrintLines(400).
        g.DrawString("＝ ( 1 + " & PrintLines(12) & " ) × " & PrintLines(11), FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
        g.DrawString("＝ " & PrintLines(400) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 40)

        Y5 = Y5 + 60
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, stringFormat02)
        g.DrawString("Pmax", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
        g.DrawString("：衝撃を考慮した" & ANS1 & "接地圧（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)

        g.DrawString("ｉ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
        g.DrawString("：衝撃係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
        ' Values are placed at LINEX(6) + LINE3, the width of the padded description measured from
        ' DAT3. The extra spaces in DAT3 leave a gap before the value.
        g.DrawString("ｉ＝ " & PrintLines(12), FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, stringFormat03)

        g.DrawString("P ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
        g.DrawString("：" & ANS1 & "の最大接地圧", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
        g.DrawString("Ｐ＝ " & PrintLines(11) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, stringFormat03)

        Y5 = Y5 + 60
        g.DrawString("敷鉄板下面の最大接地圧は敷鉄板の有効面積に分布するものとして求める", FONTAP, Brushes.Black, LINEX(1) + 24, Y5)

        Y5 = Y5 + 20
        DAT1 = "Pmax' ＝  "
        DAT2 = "  Pmax × Ｂ × Ｌ "
        ' The numerator is Pmax × B × L (slots 400, 9 and 10), and the denominator is B' × L'
        ' (slots 405 and 406). The result shown below is PrintLines(401).
        DAT5 = PrintLines(400) & " × " & PrintLines(9) & " × " & PrintLines(10)
        DAT6 = PrintLines(405) & " × " & PrintLines(406)
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE5 = g.MeasureString(DAT5, FONTAP).Width
        LINE3 = g.MeasureString("： 敷鉄板下面の接地圧（kN /㎡）    ", FONTAP).Width
        LINE14 = g.MeasureString("Pmax ", FONTAP).Width

        ' The fraction is drawn by hand. Numerator and denominator are centred on half the bar
        ' width, the bar sits at Y5+18 between them, and "Pmax' ＝" sits at Y5+10 halfway.
        g.DrawString("Pmax × B × L ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5, stringFormat01)
        g.DrawString("Pmax' ＝　 ", FONTAP, Brushes.Black, LINEX(4), Y5 + 10)
        g.DrawString(" B' × L' ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5 + 20, stringFormat01)
        g.DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE2 + 2, Y5 + 18)

        Y5 = Y5 + 40
        ' The numeric bar is sized to LINE5, the measured width of the numerator string, so it
        ' matches whatever digits PrintLines contains.
        g.DrawString(DAT5, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5, stringFormat01)
        g.DrawString("＝ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 10)
        g.DrawString(DAT6, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5 + 20, stringFormat01)
        g.DrawString("＝ " & PrintLines(401) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 40)
        g.DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE5 + 2, Y5 + 18)

        Y5 = Y5 + 60
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, stringFormat02)
        g.DrawString("Pmax'", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
        g.DrawString("：敷鉄板下面の接地圧（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)

        g.DrawString("B  ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
        g.DrawString("：" & ANS1 & "の短辺長" & "　B ＝ " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)

        g.DrawString("L  ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
        g.DrawString("：" & ANS1 & "の長辺長" & "  L ＝ " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)

        g.DrawString("B' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
        g.DrawString("：敷鉄板の有効幅" & "  B'＝ " & PrintLines(405) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)

        g.DrawString("L' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 80, stringFormat02)
        g.DrawString("：敷鉄板の有効長" & "  L'＝ " & PrintLines(406) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 80)

        Y5 = Y5 + 100
        ' The caption is at a fixed 410 pixels below Y5, leaving room for the picture that starts
        ' at PLANY = Y5 + 10.
        g.DrawString("図－3.1　模　式　図", FONTAP, Brushes.Black, 360, Y5 + 410, stringFormat01)
        ' These shared fields, together with VIEWSCALE and GRAPPATH, are assigned before VIEW1 is
        ' called with only the Graphics object. Keep the assignments ahead of that call.
        PLANX = 150 : PLANY = Y5 + 10

        ' The picture is chosen by ConditionTable(1) (2 or other) crossed with ConditionTable(0) (2, 1 or
        ' 3, or other). The scale is 0.5 in every branch.
        If ConditionTable(1) = 2 Then
            If ConditionTable(0) = 2 Then
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH14
            ElseIf ConditionTable(0) = 1 Or ConditionTable(0) = 3 Then
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH5
            Else
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH28
            End If
        Else
            If ConditionTable(0) = 2 Then
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH42
            ElseIf ConditionTable(0) = 1 Or ConditionTable(0) = 3 Then
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH43
            Else
                VIEWSCALE = 0.5 : GRAPPATH = GRAPPATH41
            End If
        End If

        VIEW1(e.Graphics)

        g = Nothing
    End Sub
End Class
