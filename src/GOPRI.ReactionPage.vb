Option Explicit On

Imports System.Drawing.Printing

Partial Public Class GOPRI

    Inherits System.Windows.Forms.Form

    '印刷イメージ作成　その１
    Private Sub PrintDocument19_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument19.PrintPage
        ' e.HasMorePages is never set here, so it stays False and printing ends with this page.
        Dim g As Graphics
        ' PNO is a counter shared with the other page handlers, and each of them raises it by one
        ' for every page it draws.
        PNO = PNO + 1
        Call PrintArea(e.Graphics) 'Ａ４用紙サイズ
        Call DateTime(e.Graphics)  '現在時刻
        Call PageNumber(e.Graphics)  'ページ番号
        Call PageFooter(e.Graphics) 'ページフッター
        '
        g = e.Graphics
        ' Str puts a leading space before a non-negative number, e.g. 5 prints as " 5".
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        '
        TABSET(1) = 258
        ' Of the five tab stops, only TABSET(5) is read in this handler. It is the left edge, 188,
        ' of every formula block below.
        TABSET(2) = 208
        TABSET(3) = 140
        TABSET(4) = 140
        TABSET(5) = 188
        '
        Y5 = 110
        g.DrawString("  作業時接地圧", FONTAP, Brushes.Black, 116, Y5)
        ' Formula blocks start one 24-unit row below the heading at 110, so the first one starts
        ' at 134. Three blocks of 96 move the legend to 134 + 288 = 422, while the single-P branch
        ' moves it only to 134 + 96 = 230.
        Y5 = Y5 + 24
        '
        If ConditionTable(0) = 1 Then
            ' The printed values come from PrintLines(40), (41) and (42) for P1, P2 and P3; DAT1
            ' and LINE1 built here are not drawn.
            DAT1 = Format(ConditionTable(37), "Ｐ1 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ1 ", FONTAP).Width
            ' LINE3, the width of the symbol with "＝" and its trailing spaces, is the offset from
            ' TABSET(5) where the fractions, bars and filled-in rows of this block start.
            LINE3 = g.MeasureString("Ｐ1 ＝  ", FONTAP).Width
            ' Both rows of the symbolic fraction are centred on LINE4 / 2, the midpoint of this
            ' numerator. That makes the "Ｂ × Ｌ" denominator follow the numerator's width.
            LINE4 = g.MeasureString(" 0.75 × ΣＷ ", FONTAP).Width
            LINE6 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            '
            g.DrawString(" 0.75×ΣＷ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
            '
            g.DrawString("Ｐ1 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            ' The fraction bar is drawn at +18, between the symbol row at +10 and the denominator
            ' at +20, and reaches 2 past each end of the measured numerator.
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
            g.DrawString(" Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.75 ×" & PrintLines(38)
            ' PTEXT(6) and PTEXT(7) are the numerator and denominator with ΣW, B and L filled in
            ' from PrintLines(38), (9) and (10) as already formatted strings.
            PTEXT(7) = PrintLines(9) & " × " & PrintLines(10)
            ' In this block, LINE5, the width of the filled-in numerator, sets the second bar, the
            ' x of the result and the centre of both numeric rows.
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
            ' The result is drawn at Y5 + 54, between the numerator (+44) and the denominator
            ' (+64), just right of the bar, which ends at LINE5 + 2.
            g.DrawString(" ＝ " & PrintLines(40) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 54)
            ' "＝" is placed at the width of "Ｐ1 ", so it sits under the "＝" of the symbolic row
            ' above.
            g.DrawString(" ＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            ' The numeric fraction repeats the symbolic layout 44 units lower: numerator at +44,
            ' bar at +62 and denominator at +64.
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)
            '
            Y5 = Y5 + 96
            '
            DAT1 = Format(ConditionTable(38), "Ｐ2 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ2 ", FONTAP).Width
            ' LINE3 here measures "Ｐ2 ＝ " with one trailing space, one fewer than the P1 block.
            ' The P2 and P3 fractions therefore start slightly further left than P1's.
            LINE3 = g.MeasureString("Ｐ2 ＝ ", FONTAP).Width
            ' For P2, the symbolic numerator is centred on LINE6, the width of the wider " 0.75 ×
            ' Ｂ × Ｌ " denominator, and the bar spans LINE6 rather than LINE4.
            LINE4 = g.MeasureString("0.5 × ΣＷ", FONTAP).Width
            LINE6 = g.MeasureString(" 0.75 × Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" 0.75 × Ｂ × Ｌ　 ×　2 ", FONTAP).Width
            '
            g.DrawString(" 0.5×ΣＷ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6 / 2, Y5, stringFormat01)
            ' " × 2" goes right after the bar end, on the row of the "Ｐ2 ＝" symbol, so it reads as
            ' a factor on the whole fraction.
            g.DrawString(" × 2", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 + 10)
            g.DrawString("Ｐ2 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE6 + 2, Y5 + 18)
            g.DrawString(" 0.75 × Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.5 ×" & PrintLines(38)
            ' The numeric denominator carries the 0.75 factor before B × L, matching the symbolic
            ' row above it.
            PTEXT(7) = " 0.75 × " & PrintLines(9) & " × " & PrintLines(10)
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            ' Unlike P1, the crawler P2 and P3 numeric rows are centred on LINE8, the width of the
            ' filled-in denominator. The bar and the " × 2 ＝" result follow that width too.
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 / 2, Y5 + 44, stringFormat01)
            ' The crawler P1 text reads 0.75 × ΣW / (B × L); with ΣW = 400, B = 1.0 and L = 5.0 it
            ' gives 60.000. This P2 text reads 0.5 × ΣW / (0.75 × B × L) × 2, which gives 106.667
            ' for the same values.
            g.DrawString(" × 2 ＝ " & PrintLines(41) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 + 2, Y5 + 54)
            g.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE8 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 / 2, Y5 + 64, stringFormat01)

            '
            Y5 = Y5 + 96
            '
            DAT1 = Format(ConditionTable(39), "Ｐ3 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ3 ", FONTAP).Width
            LINE3 = g.MeasureString("Ｐ3 ＝ ", FONTAP).Width
            LINE4 = g.MeasureString("0.7 × ΣＷ", FONTAP).Width
            LINE6 = g.MeasureString(" 0.9 × Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" 0.9 × Ｂ × Ｌ　 ×　2 ", FONTAP).Width
            '
            g.DrawString(" 0.7×ΣＷ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6 / 2, Y5, stringFormat01)
            g.DrawString(" × 2", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 + 10)
            g.DrawString("Ｐ3 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE6 + 2, Y5 + 18)
            g.DrawString(" 0.9 × Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE6 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.7 ×" & PrintLines(38)
            ' P3 repeats the P2 layout with the factors 0.7 and 0.9. For ΣW = 400, B = 1.0 and L =
            ' 5.0 the text reads 280 / 4.5 × 2, which gives 124.444.
            PTEXT(7) = " 0.9 × " & PrintLines(9) & " × " & PrintLines(10)
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 / 2, Y5 + 44, stringFormat01)
            ' As with P1 and P2, the number after "＝" is PrintLines(42) exactly as given, so this
            ' page computes none of the three pressures itself.
            g.DrawString(" × 2 ＝ " & PrintLines(42) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 + 2, Y5 + 54)
            g.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE8 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE8 / 2, Y5 + 64, stringFormat01)
            '
            Y5 = Y5 + 96
            '
        ElseIf ConditionTable(0) = 2 Then
            ' The truck crane uses the factor 0.375 for both P1 and P2; only the result line,
            ' PrintLines(40) or (41), differs.
            DAT1 = Format(ConditionTable(37), "Ｐ1 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ1 ", FONTAP).Width
            LINE3 = g.MeasureString("Ｐ1 ＝  ", FONTAP).Width
            ' For the truck crane, the symbolic bar follows LINE4, the numerator width, as in
            ' crawler P1. With ΣW = 400, B = 1.0 and L = 5.0 the P1 text reads 150 / 5, which
            ' gives 30.000.
            LINE4 = g.MeasureString(" 0.375 × ΣＷ ", FONTAP).Width
            LINE6 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            '
            g.DrawString(" 0.375×ΣＷ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
            '
            g.DrawString("Ｐ1 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
            g.DrawString(" Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.375 ×" & PrintLines(38)
            PTEXT(7) = PrintLines(9) & " × " & PrintLines(10)
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            ' The bar and the result column take the wider of the filled-in numerator and
            ' denominator, so neither runs past the bar or under the result text.
            If LINE5 < LINE8 Then LINE5 = LINE8
            ' After the widening, LINE5 centres both numeric rows and places the result. For
            ' example, a 60-unit numerator over an 80-unit denominator gives a bar from LINE3 - 2
            ' to LINE3 + 82.
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
            g.DrawString(" ＝ " & PrintLines(40) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 54)
            g.DrawString(" ＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)
            ' Each formula block moves Y5 down by 96, which clears the numeric denominator drawn
            ' at +64 before the next block starts.
            Y5 = Y5 + 96
            '
            DAT1 = Format(ConditionTable(38), "Ｐ2 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ2 ", FONTAP).Width
            ' As in the crawler blocks, the truck crane P2 and P3 measure LINE3 with one trailing
            ' space, while P1 uses two.
            LINE3 = g.MeasureString("Ｐ2 ＝ ", FONTAP).Width
            LINE4 = g.MeasureString(" 0.375 × ΣＷ ", FONTAP).Width
            LINE6 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            '
            g.DrawString(" 0.375×ΣＷ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
            g.DrawString("Ｐ2 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
            g.DrawString(" Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.375 ×" & PrintLines(38)
            ' PTEXT(7) is not set again for P2, so this measures and draws the "B × L" denominator
            ' left over from P1; P1 must run first.
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            If LINE5 < LINE8 Then LINE5 = LINE8
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
            ' Only the result string differs from truck P1: P2 prints PrintLines(41) against the
            ' same 0.375 × ΣW over B × L text.
            g.DrawString(" ＝ " & PrintLines(41) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 54)
            g.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)
            '
            Y5 = Y5 + 96
            '
            DAT1 = Format(ConditionTable(39), "Ｐ3 ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ3 ", FONTAP).Width
            LINE3 = g.MeasureString("Ｐ3 ＝ ", FONTAP).Width
            ' Truck P3 uses 0.7 × ΣW over B × L, with no " × 2" and no factor in the denominator.
            ' With ΣW = 400, B = 1.0 and L = 5.0 it reads 280 / 5, which gives 56.000.
            LINE4 = g.MeasureString("0.7 × ΣＷ", FONTAP).Width
            LINE6 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" Ｂ × Ｌ　", FONTAP).Width
            '
            g.DrawString(" 0.7×ΣＷ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
            g.DrawString("Ｐ3 ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
            g.DrawString(" Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = " 0.7 ×" & PrintLines(38)
            ' PTEXT(7) is rebuilt here, so truck P3 does not depend on the P1 block the way P2
            ' does.
            PTEXT(7) = PrintLines(9) & " × " & PrintLines(10)
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            If LINE5 < LINE8 Then LINE5 = LINE8
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
            g.DrawString(" ＝ " & PrintLines(42) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 54)
            g.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)
            Y5 = Y5 + 96
        Else
            ' Types other than 1 and 2 print a single P = ΣW / (B × L) block instead of P1 to P3.
            DAT1 = Format(ConditionTable(37), "Ｐ ＝ ###,##0.000 kN/㎡")
            LINE1 = g.MeasureString(DAT1, FONTAP).Width
            LINE2 = g.MeasureString("Ｐ ", FONTAP).Width
            LINE3 = g.MeasureString("Ｐ ＝  ", FONTAP).Width
            ' The single block is P = ΣW / (B × L). With ΣW = 400, B = 1.0 and L = 5.0 it reads
            ' 400 / 5, which gives 80.000, and the result comes from PrintLines(40) as P1's does.
            LINE4 = g.MeasureString(" ΣＷ ", FONTAP).Width
            LINE6 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            LINE7 = g.MeasureString(" Ｂ × Ｌ ", FONTAP).Width
            '
            g.DrawString(" ΣＷ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
            '
            g.DrawString("Ｐ ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
            g.DrawString(" Ｂ × Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
            '
            PTEXT(6) = PrintLines(38) & ""
            PTEXT(7) = PrintLines(9) & " × " & PrintLines(10)
            LINE5 = g.MeasureString(PTEXT(6), FONTAP).Width
            LINE8 = g.MeasureString(PTEXT(7), FONTAP).Width
            If LINE5 < LINE8 Then LINE5 = LINE8
            g.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
            g.DrawString(" ＝ " & PrintLines(40) & " kN/㎡", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 54)
            g.DrawString(" ＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
            g.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)
            g.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)
            Y5 = Y5 + 96
        End If
        '
        Q = ConditionTable(32) + ConditionTable(33) + ConditionTable(34)
        ' Q, the added load T, is the sum of ConditionTable(32) to (34). The format adds thousands
        ' separators and three decimals, so 1234.5 prints as "1,234.500" and 0.25 as "0.250". DAT1
        ' is reused here, which replaces the formula text set above.
        DAT1 = Format(Q, "###,##0.000")
        ' The lead-in is drawn at 184 on the same row as the first symbol, so the legend begins
        ' right where the last formula block ended.
        g.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
        '
        If ConditionTable(0) = 1 Or ConditionTable(0) = 2 Then
            ' Symbols are drawn at 255 and their meanings start at 258, so each colon follows its
            ' symbol.
            g.DrawString("Ｐ1", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            g.DrawString("：作業時側方吊り反力（kN/㎡）", FONTAP, Brushes.Black, 258, Y5)
            ' Symbol rows are 20 apart. With P1 at 400, the rows fall at P2 420, P3 440, ΣW 460, W
            ' 480, T 500, B 520 and L 540, and Y5 ends at 440 + 124 = 564.
            Y5 = Y5 + 20
            g.DrawString("Ｐ2", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            g.DrawString("：作業時前方吊り反力（kN/㎡）", FONTAP, Brushes.Black, 258, Y5)
            Y5 = Y5 + 20
            g.DrawString("Ｐ3", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            g.DrawString("：作業時斜め前方吊り反力（kN/㎡）", FONTAP, Brushes.Black, 258, Y5)
            '
            g.DrawString("ΣW", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            ' ΣW is printed from PrintLines(38) while T comes from Q. Nothing here checks that W +
            ' T equals the printed ΣW.
            g.DrawString("：作業時荷重　ΣW = Ｗ+Ｔ = " & PrintLines(38) & " kN", FONTAP, Brushes.Black, 258, Y5 + 20)
            g.DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            ' Only the wording of W, B and L changes by type; crawler machines use crawler
            ' lengths, the truck crane uses outrigger float lengths.
            If ConditionTable(0) = 1 Then
                g.DrawString("：クローラクレーン自重  Ｗ = " & PrintLines(34) & " kN", FONTAP, Brushes.Black, 258, Y5 + 40)
                g.DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                g.DrawString("：付加荷重（吊り荷重等） Ｔ = " & DAT1 & " kN", FONTAP, Brushes.Black, 258, Y5 + 60)
                g.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                g.DrawString("：クローラ短辺長  Ｂ = " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 80)
                g.DrawString("Ｌ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                g.DrawString("：クローラ長辺長  Ｌ = " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 100)
            Else
                ' This branch only runs when ConditionTable(0) is 2, because the outer test admits
                ' just 1 and 2. This wording therefore covers the truck crane alone.
                g.DrawString("：クレーン自重  Ｗ = " & PrintLines(34) & " kN", FONTAP, Brushes.Black, 258, Y5 + 40)
                g.DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                g.DrawString("：付加荷重（吊り荷重等） Ｔ = " & DAT1 & " kN", FONTAP, Brushes.Black, 258, Y5 + 60)
                g.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                g.DrawString("：アウトリガフロート短辺長  Ｂ = " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 80)
                g.DrawString("Ｌ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                g.DrawString("：アウトリガフロート長辺長  Ｌ = " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 100)
            End If
            ' The legend rows end at Y5 + 100, and the 40 added after P2 brings that to 140; the
            ' extra 124 advances past the last row.
            Y5 = Y5 + 84 + 40
        Else
            ' This branch covers type 3, type 4 and any other value of ConditionTable(0). Each of
            ' them printed the single P block above.
            g.DrawString("Ｐ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            g.DrawString("：作業時反力（kN/㎡）", FONTAP, Brushes.Black, 258, Y5)
            ' With one P row Y5 moves only 20 here, so the ΣW row below lands 20 higher than in
            ' the crane branch.
            Y5 = Y5 + 20
            '
            g.DrawString("ΣW", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            g.DrawString("：作業時荷重　ΣW = Ｗ+Ｔ = " & PrintLines(38) & " kN", FONTAP, Brushes.Black, 258, Y5 + 20)
            g.DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            If ConditionTable(0) = 3 Then
                g.DrawString("：三点支持機自重  Ｗ = " & PrintLines(34) & " kN", FONTAP, Brushes.Black, 258, Y5 + 40)
                g.DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                g.DrawString("：付加荷重（吊り荷重等） Ｔ = " & DAT1 & " kN", FONTAP, Brushes.Black, 258, Y5 + 60)
                g.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                g.DrawString("：クローラ短辺長  Ｂ = " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 80)
                g.DrawString("Ｌ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)

                g.DrawString("：クローラ長辺長  Ｌ = " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 100)

            ElseIf ConditionTable(0) = 4 Then
                g.DrawString("：杭打機自重  Ｗ = " & PrintLines(34) & " kN", FONTAP, Brushes.Black, 258, Y5 + 40)
                g.DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                g.DrawString("：付加荷重（吊り荷重等） Ｔ = " & DAT1 & " kN", FONTAP, Brushes.Black, 258, Y5 + 60)
                g.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                g.DrawString("：杭打機短辺長  Ｂ = " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 80)
                g.DrawString("Ｌ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)

                g.DrawString("：杭打機長辺長  Ｌ = " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 100)

            Else
                ' Any type outside 1 to 4 gets this generic machine and track wording.
                g.DrawString("：機械自重  Ｗ = " & PrintLines(34) & " kN", FONTAP, Brushes.Black, 258, Y5 + 40)
                g.DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)

                g.DrawString("：付加荷重（吊り荷重等） Ｔ = " & DAT1 & " kN", FONTAP, Brushes.Black, 258, Y5 + 60)
                g.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                g.DrawString("：履帯短辺長  Ｂ = " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 80)
                g.DrawString("Ｌ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)

                g.DrawString("：履帯長辺長  Ｌ = " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, 258, Y5 + 100)

            End If
            ' Both branches finish with the same 124 step, so the figure and caption offsets below
            ' do not depend on which legend was drawn.
            Y5 = Y5 + 84 + 40
        End If
        '

        If ConditionTable(0) = 1 Then
            ' For a crawler crane the legend starts at 422 and Y5 ends at 586, so the figure
            ' begins at 606 and this caption is drawn at 1046, above the number drawn at y = 1100.
            ' Types 3 and 4 use an offset of 350 instead, and other types get no caption.
            g.DrawString("図－1.3　建設用重機の載荷方法（クローラクレーン）", FONTAP, Brushes.Black, 420, Y5 + 460, stringFormat01)
        ElseIf ConditionTable(0) = 2 Then
            g.DrawString("図－1.3　建設用重機の載荷方法（トラッククレーン）", FONTAP, Brushes.Black, 420, Y5 + 460, stringFormat01)
        ElseIf ConditionTable(0) = 3 Then
            g.DrawString("図－1.3　建設用重機の載荷方法（三点支持機）", FONTAP, Brushes.Black, 420, Y5 + 350, stringFormat01)
        ElseIf ConditionTable(0) = 4 Then
            g.DrawString("図－1.3　建設用重機の載荷方法（杭打機）", FONTAP, Brushes.Black, 420, Y5 + 350, stringFormat01)
        End If
        '
        J4 = 120
        ' PLANX, PLANY, VIEWSCALE and GRAPPATH are all assigned before each VIEW1 call, as on the
        ' punching page, but here with x = 200 rather than 150.
        PLANX = 200
        ' The figure starts 20 below the legend, above the caption.
        PLANY = Y5 + 20
        '
        If ConditionTable(0) = 1 Then
            ' All four types use the scale 0.75 and differ only in GRAPPATH. A type outside 1 to 4
            ' leaves VIEW1 uncalled, so that page has neither a figure nor a caption.
            VIEWSCALE = 0.75
            GRAPPATH = GRAPPATH26
            Call VIEW1(e.Graphics)
        ElseIf ConditionTable(0) = 2 Then
            VIEWSCALE = 0.75
            GRAPPATH = GRAPPATH27
            Call VIEW1(e.Graphics)
        ElseIf ConditionTable(0) = 3 Then
            VIEWSCALE = 0.75
            GRAPPATH = GRAPPATH37
            Call VIEW1(e.Graphics)
        ElseIf ConditionTable(0) = 4 Then
            VIEWSCALE = 0.75
            GRAPPATH = GRAPPATH38
            Call VIEW1(e.Graphics)
        End If
        '
        g = Nothing
    End Sub

End Class
