' Prints two report pages on the immediate settlement of improved ground under steel plates, each
' from its own PrintPage handler. Each non-empty handler raises the shared page counter PNO and
' draws the common frame, date, page number and footer before its own content. All the printed
' numbers are preformatted text read from the shared PrintLines array at fixed indices, with
' ConditionTable and ImprovedGroundTable supplying counts and flags. Layout uses shared position
' variables (LINEX, J1 to J10, Y5, PLANX, PLANY), which each handler resets before use because
' other pages write them too. The first page draws the settlement formula, its symbols and two
' diagrams; the second page draws per-layer tables, a total and a pass or fail verdict.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the formula page. PNO is raised before the shared header routines run, so they see
    ''' this page's count.
    ''' </summary>
    Private Sub PrintDocument15_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument15.PrintPage
        PNO = PNO + 1
        Call PrintArea(e.Graphics)       'プリントエリアを作成
        Call DateTime(e.Graphics)         ' システムの日付を印字
        Call PageNumber(e.Graphics)       ' ページナンバーを印字
        Call PageFooter(e.Graphics)       ' フッターを印字

        ' LINEX is shared with other pages, so this handler sets the x positions it uses before
        ' any drawing; not every entry set here is read below.
        With e.Graphics
            REM ------------------------------------------- 基本枠組み

            LINEX(1) = 120
            LINEX(2) = 142
            LINEX(3) = 156
            LINEX(4) = 184

            LINEX(5) = 255
            LINEX(6) = 258

            LINEX(7) = 312
            LINEX(8) = 384

            ' J1 is the top row's y, J3 the row pitch of 24 and J4 the row after J1; the later
            ' variable list steps through rows with J1 + J3 * k.
            J1 = 116 : J3 = 24 : J4 = J1 + J3
            X5 = 148 : X6 = 312

            ' Str gives non-negative numbers a leading space, so the number starts one character
            ' in from x 20.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)                                 ' 改ページ印字
            .DrawString("6.　改良地盤の沈下に対する検討", FONTAP, Brushes.Black, LINEX(1), J1)
            ' The section heading sits one row pitch below the title, and the text lines under it
            ' are 20 apart.
            Y5 = J1 + J3 * 1
            .DrawString("1) 即時沈下の計算式", FONTAP, Brushes.Black, LINEX(2), Y5)
            .DrawString("　  軟弱な地盤の沈下には、即時沈下と圧密沈下があるが、重機等による短期的な荷重に", FONTAP, Brushes.Black, LINEX(3), Y5 + 20)
            .DrawString(" 対しては即時沈下にて検討する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 40)
            .DrawString("   即時沈下量 Se は「建築基礎構造設計指針(建築学会)」に示されている式により求める。", FONTAP, Brushes.Black, LINEX(3), Y5 + 60)

            Y5 = Y5 + 80

            ' These strings are only measured, never drawn. DAT3 to DAT6 are growing prefixes of
            ' the formula line, so LINE3 is where the first Is term starts, LINE5 where the Σ term
            ' starts and LINE6 where the closing brace goes. DAT1 and DAT2 give the widths of the
            ' two numerators. If the drawn text below changes, these strings must change with it
            ' or the parts will no longer line up.
            DAT1 = " Is（ H1・ν1）"
            DAT2 = " Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）"
            DAT3 = "Se ＝｛ "
            DAT4 = "Se ＝｛  Is（ H1・ν1）"
            DAT5 = "Se ＝｛  Is（ H1・ν1）+  Σ "
            DAT6 = "Se ＝｛  Is（ H1・ν1）+  Σ  Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）}  "

            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE3 = .MeasureString(DAT3, FONTAP).Width
            LINE4 = .MeasureString(DAT4, FONTAP).Width
            LINE5 = .MeasureString(DAT5, FONTAP).Width
            LINE6 = .MeasureString(DAT6, FONTAP).Width
            ' LINE7 is the midpoint between the end of the first Is term and the end of the Σ, so
            ' the limits "n" and "κ=2" sit centred over and under the Σ. For example, widths 201
            ' and 260 give 230.5, which the Integer takes rounded to the even value 230.
            LINE7 = (LINE4 + LINE5) / 2

            ' The numerators sit on the top row at Y5, "Se = {" and "+Σ" are 8 lower on the middle
            ' line, and the denominators and fraction bars are at Y5 + 16.
            .DrawString("  Is（ H1・ν1）", FONTAP, Brushes.Black, LINEX(3) + LINE3, Y5)       ' DAT1出力 
            .DrawString("    n ", FONTMP, Brushes.Black, LINEX(3) + LINE7, Y5 - 4, stringFormat01)       ' DAT2出力
            .DrawString("   Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）", FONTAP, Brushes.Black, LINEX(3) + LINE5, Y5)       ' DAT3出力
            .DrawString("Se ＝ { ", FONTAP, Brushes.Black, LINEX(3), Y5 + 8)

            ' "+Σ" starts where the first numerator ends, LINEX(3) + LINE3 + LINE1.
            .DrawString(" +Σ ", FONTAP, Brushes.Black, LINEX(3) + LINE3 + LINE1 + 0, Y5 + 8)
            .DrawString("   } × q × B ", FONTAP, Brushes.Black, LINEX(3) + LINE6 + 2, Y5 + 8)

            ' Each denominator's x is its numerator's start plus half the numerator's width. For
            ' example, LINE3 = 40 and LINE1 = 100 put E1 at 156 + 40 + 50 = 246, the middle of the
            ' first term.
            .DrawString("E1", FONTAP, Brushes.Black, LINEX(3) + LINE3 + LINE1 / 2, Y5 + 16, stringFormat01)
            .DrawString("   κ=2 ", FONTMP, Brushes.Black, LINEX(3) + LINE7, Y5 + 20, stringFormat01)
            .DrawString("Eκ", FONTAP, Brushes.Black, LINEX(3) + LINE5 + LINE2 / 2, Y5 + 16, stringFormat01)
            ' Each fraction bar runs from the start of its numerator to the measured end, plus a
            ' few pixels of padding (4 and 10).
            .DrawLine(Pens.Black, LINEX(3) + LINE3 + 0, Y5 + 16, LINEX(3) + LINE4 + 4, Y5 + 16)
            .DrawLine(Pens.Black, LINEX(3) + LINE5 + 2, Y5 + 16, LINEX(3) + LINE5 + LINE2 + 10, Y5 + 16)
            ' A gap of 36 clears the two-line fraction before the symbol definitions.
            Y5 = Y5 + 36
            ' Each symbol is drawn with stringFormat02 at the same x where its description starts,
            ' so all the descriptions begin at LINEX(4).
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, stringFormat02)
            .DrawString("Is（ Hκ-1・νκ ）：層厚 Hκ、ポアソン比 νκ、の地盤における沈下係数 ", FONTAP, Brushes.Black, LINEX(4) - 24, Y5 + 20)

            .DrawString("Hκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 40, stringFormat02)
            .DrawString("：改良地盤厚さ（ｍ）", FONTAP, Brushes.Black, LINEX(4), Y5 + 40)
            .DrawString("Eκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 60, stringFormat02)
            .DrawString("：地盤の変形係数（kN/㎡）", FONTAP, Brushes.Black, LINEX(4), Y5 + 60)
            .DrawString("νκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 80, stringFormat02)
            .DrawString("：ポアソン比", FONTAP, Brushes.Black, LINEX(4), Y5 + 80)

            .DrawString("Is ＝（1 - ν^2 ）F1 + （1 - ν - ν^2 ）F2", FONTAP, Brushes.Black, LINEX(4) - 24, Y5 + 100)

            ' PLANY is taken here, before the variable list, and is used by both the caption and
            ' the first diagram below.
            Y5 = Y5 + 120
            J1 = Y5
            PLANX = LINEX(5) : PLANY = Y5 + 10
            ' The list of B, L, l, d and q starts 60 below Y5, with one row pitch between rows.
            J1 = Y5 + 60
            J4 = J1 + J3 * 1
            .DrawString("B  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            ' PrintLines(15), (16) and (401) are also printed on the table page, so both pages
            ' show the same B, L and q.
            .DrawString("：敷鉄板の短辺長  B ＝ PB ＝ " & PrintLines(15) & " ｍ", FONTAP, Brushes.Black, LINEX(4), J4)
            J4 = J1 + J3 * 2
            .DrawString("L  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            .DrawString("：敷鉄板の長辺長　L ＝ PL ＝ " & PrintLines(16) & " ｍ", FONTAP, Brushes.Black, LINEX(4), J4)
            J4 = J1 + J3 * 3
            .DrawString("l  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            .DrawString("：l ＝ L/B ＝ " & PrintLines(430), FONTAP, Brushes.Black, LINEX(4), J4)
            J4 = J1 + J3 * 4
            .DrawString("d  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            .DrawString("：d ＝ Hi/B", FONTAP, Brushes.Black, LINEX(4), J4)
            J4 = J1 + J3 * 5
            .DrawString("q  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            .DrawString("：敷鉄板下面の接地圧　q ＝ Pmax' ＝" & PrintLines(401) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), J4)
            ' Y5 ends one line below the last row, q, and is where the plate diagram is placed.
            Y5 = J4 + 20

            ' The caption number depends on ConditionTable(57). For example, a value of 7 prints
            ' figure 3.4, and a value of 6 or less prints figure 3.5. It is drawn 560 below PLANY,
            ' as set before the later change to PLANY.
            If ConditionTable(57) > 6 Then
                .DrawString("図－3.4　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 560, stringFormat01)
            Else
                .DrawString("図－3.5　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 560, stringFormat01)
            End If

            J1 = Y5 + 10
            ' VIEW1 reads the shared PLANX, PLANY, VIEWSCALE and GRAPPATH, so all of them are set
            ' before each call. The first diagram uses the PLANY from before the list, at x 156;
            ' the second is drawn at x 200, 20 below the list. Both use a scale of 0.25.
            PLANX = LINEX(3) : VIEWSCALE = 0.25
            GRAPPATH = GRAPPATH25 : Call VIEW1(e.Graphics)            ' 模式図を印刷 
            PLANX = 200 : PLANY = Y5 + 20 : VIEWSCALE = 0.25
            GRAPPATH = GRAPPATH6 : Call VIEW1(e.Graphics)                   ' 敷鉄板模式図を印刷 

        End With
    End Sub

    Private Sub PrintDocument22_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument22.PrintPage

    End Sub

    ''' <summary>
    ''' Draws the calculation tables page. The number of rows in both tables follows
    ''' ConditionTable(59).
    ''' </summary>
    Private Sub PrintDocument16_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument16.PrintPage
        PNO = PNO + 1
        Call PrintArea(e.Graphics)       'プリントエリアを作成
        Call DateTime(e.Graphics)         ' システムの日付を印字
        Call PageNumber(e.Graphics)       ' ページナンバーを印字
        Call PageFooter(e.Graphics)       ' フッターを印字
        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)                                 ' 改ページ印字
            J1 = 116 : J3 = 24
            ' LINEX(1) to LINEX(10) are the edges of the nine columns of the first table. The
            ' second table uses LINEX(1), LINEX(2), LINEX(11), LINEX(12) and LINEX(13).
            LINEX(1) = 96 : LINEX(2) = 140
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

            ' Each heading is centred at the midpoint between its two column edges. For example,
            ' LINEX(1) = 96 and LINEX(2) = 140 give 118. ColumnCentres 10 to 12 do the same for the
            ' second table, whose columns are LINEX(2), 11, 12 and 13, giving 188, 284 and 376.
            For I = 1 To 9
                ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            Next
            ColumnCentres(10) = (LINEX(2) + LINEX(11)) / 2
            ColumnCentres(11) = (LINEX(11) + LINEX(12)) / 2
            ColumnCentres(12) = (LINEX(12) + LINEX(13)) / 2

            J1 = 116 : J3 = 24 : J4 = J1 + J3
            X5 = 148 : X6 = 312

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)                                 ' 改ページ印字
            Y5 = J1 + J3 * 1
            ' The heading is placed at fixed coordinates, not at LINEX positions.
            .DrawString("2) 改良地盤の即時沈下量の計算", FONTAP, Brushes.Black, 142, 116)
            J4 = J1 + J3 * 1
                .DrawString("B  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
                .DrawString("：敷鉄板の短辺長", FONTAP, Brushes.Black, LINEX(4), J4)
            ' The value is drawn with stringFormat02 and the unit with stringFormat03 at the same
            ' x, LINEX(8), so the number and its unit meet at that point.
            .DrawString("B ＝ PB ＝ ", FONTAP, Brushes.Black, LINEX(7), J4, stringFormat02)               ' FONTP
            .DrawString(PrintLines(15), FONTAP, Brushes.Black, LINEX(8), J4, stringFormat02)               ' 値を印字
            .DrawString(" ｍ", FONTAP, Brushes.Black, LINEX(8), J4, stringFormat03)               ' 単位を印字
            J4 = J1 + J3 * 2
                .DrawString("L  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
                .DrawString("：敷鉄板の長辺長", FONTAP, Brushes.Black, LINEX(4), J4)
            .DrawString("L ＝ PL ＝ ", FONTAP, Brushes.Black, LINEX(7), J4, stringFormat02)               ' FONTP
            .DrawString(PrintLines(16), FONTAP, Brushes.Black, LINEX(8), J4, stringFormat02)               ' 値を印字
            .DrawString(" ｍ", FONTAP, Brushes.Black, LINEX(8), J4, stringFormat03)               ' 単位を印字
            J4 = J1 + J3 * 3
                .DrawString("q  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
            .DrawString("：敷鉄板下面の接地圧  q ＝ Pmax' ＝ " & PrintLines(401) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), J4)

            J4 = J1 + J3 * 4
            ' The header cell spans J4 + 12 to J4 + 60. Two-line headings use offsets 16 and 40,
            ' and single-line headings use 28.
            .DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), J4 + 28, stringFormat01)               ' 属性数を印字

            .DrawString("層厚", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("T(m)", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 40, stringFormat01)               ' 属性数を印字
            .DrawString("深度", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("H(m)", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 40, stringFormat01)               ' 属性数を印字
            .DrawString("d", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("H/B", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 40, stringFormat01)               ' 属性数を印字

            .DrawString("F1", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 28, stringFormat01)               ' 属性数を印字
            .DrawString("F2", FONTAP, Brushes.Black, ColumnCentres(6), J4 + 28, stringFormat01)               ' 属性数を印字
            .DrawString("ﾎﾟｱｿﾝ比", FONTAP, Brushes.Black, ColumnCentres(7), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("ν", FONTAP, Brushes.Black, ColumnCentres(7), J4 + 40, stringFormat01)               ' 属性数を印字

            .DrawString("変形係数", FONTAP, Brushes.Black, ColumnCentres(8), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("Ｅ(kN/㎡)", FONTAP, Brushes.Black, ColumnCentres(8), J4 + 40, stringFormat01)               ' 属性数を印字
            .DrawString("Is", FONTAP, Brushes.Black, ColumnCentres(9), J4 + 28, stringFormat01)               ' 属性数を印字

            ' The first data row is 4 below the header's bottom rule at J4 + 60.
            J5 = J4 + 64                            ' データ出力の初期位置
            ' These are the PrintLines indices for layer 1. Going across the columns, the values
            ' are read from 250, 335, 723, 724, 725, 254, 255 and 726. Every index except the
            ' second rises by 7 per layer, and the second rises by 1. For example, layer 2 reads
            ' 257, 336, 730, 731, 732, 261, 262 and 733. Each value is drawn 4 left of its
            ' column's right-hand rule.
            J6 = 250                                ' H
            J7 = 335                                ' H/B
            J8 = 723                                ' F1,F2,νｋ,Ｅκ
            J9 = 254                                ' IS
            ' ConditionTable(59) is the number of layers. If it is 0, no rows print and the grid
            ' collapses to its header rules.
            For I = 1 To ConditionTable(59)                        ' データ１行分の印刷
                .DrawString(I, FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)
                .DrawString(PrintLines(J6), FONTAP, Brushes.Black, LINEX(3) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J7), FONTAP, Brushes.Black, LINEX(4) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J8), FONTAP, Brushes.Black, LINEX(5) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J8 + 1), FONTAP, Brushes.Black, LINEX(6) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J8 + 2), FONTAP, Brushes.Black, LINEX(7) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J9), FONTAP, Brushes.Black, LINEX(8) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J9 + 1), FONTAP, Brushes.Black, LINEX(9) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J8 + 3), FONTAP, Brushes.Black, LINEX(10) - 4, J5, stringFormat02)
                J5 = J5 + J3 : J6 = J6 + 7 : J7 = J7 + 1 : J8 = J8 + 7 : J9 = J9 + 7
            Next
            ' I2 is the header's bottom rule and J2 the table's bottom edge. For example, 3 layers
            ' put J2 72 below I2, and the loop draws 4 rules.
            I2 = J4 + 60
            J2 = I2 + J3 * ConditionTable(59)

            ' The top rule at J4 + 12 is drawn separately because the loop below starts at the
            ' header's bottom rule.
            .DrawLine(Pens.Black, LINEX(1), J4 + 12, LINEX(10), J4 + 12)
            ' The step of 24 matches the row pitch J3, which still holds 24 here.
            For I = I2 To J2 Step 24
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(10), I)
            Next

            For I = 1 To 10
                .DrawLine(Pens.Black, LINEX(I), J4 + 12, LINEX(I), J2)
            Next

            ' The second table starts one row below the bottom of the first.
            J4 = J2 + 24
            .DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), J4 + 28, stringFormat01)               ' 属性数を印字

            ' The group heading is centred on LINEX(11), the boundary between the two Is columns
            ' it covers.
            .DrawString("即時沈下係数", FONTAP, Brushes.Black, LINEX(11), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("Is(Hi,νi)", FONTAP, Brushes.Black, ColumnCentres(10), J4 + 40, stringFormat01)               ' 属性数を印字
            .DrawString("Is(Hi-1,νi)", FONTAP, Brushes.Black, ColumnCentres(11), J4 + 40, stringFormat01)               ' 属性数を印字
            .DrawString("沈下量", FONTAP, Brushes.Black, ColumnCentres(12), J4 + 16, stringFormat01)               ' 属性数を印字
            .DrawString("Se(ｍ)", FONTAP, Brushes.Black, ColumnCentres(12), J4 + 40, stringFormat01)               ' 属性数を印字
            J5 = J4 + 64                            ' データ出力の初期位置
            ' For layer 1, the values are read from 720, 721 and 722, and each later layer adds 7.
            ' For example, layer 2 reads 727, 728 and 729.
            J10 = 720                                ' Is(Hi-1,νi),Se
            For I = 1 To ConditionTable(59)                        ' データ１行分の印刷
                .DrawString(I, FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)
                .DrawString(PrintLines(J10), FONTAP, Brushes.Black, LINEX(11) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J10 + 1), FONTAP, Brushes.Black, LINEX(12) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J10 + 2), FONTAP, Brushes.Black, LINEX(13) - 4, J5, stringFormat02)
                J5 = J5 + J3 : J10 = J10 + 7
            Next

            ' The total row's label is centred across the No and Is columns. The total,
            ' PrintLines(423), is printed again in the check below.
            .DrawString("合計沈下量", FONTAP, Brushes.Black, (LINEX(1) + LINEX(12)) / 2, J5, stringFormat01)               ' 属性数を印字
            .DrawString(PrintLines(423), FONTAP, Brushes.Black, LINEX(13) - 4, J5, stringFormat02)
                ' J4 is moved down 12 so that the top rule lines up with the first table's header
                ' rule at J4 + 12.
                J4 = J4 + 12

            ' The bottom edge J2 covers the 48-pixel header, one row per layer and the total row.
            ' From here on J3 holds a y coordinate, not the row pitch, so the loop below steps by
            ' a literal 24.
            J2 = J4 + 72 + J3 * ConditionTable(59) - 0
            J3 = J4 + 48
            .DrawLine(Pens.Black, LINEX(1), J4, LINEX(13), J4)
            ' This rule splits the group heading from the two Is column labels below it, and spans
            ' LINEX(2) to LINEX(12).
            .DrawLine(Pens.Black, LINEX(2), J4 + 24, LINEX(12), J4 + 24)

            For I = J3 To J2 Step 24
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(13), I)
            Next

            ' LINEX(2) stops one row short of the bottom so the total row's label can span the No
            ' and Is columns. LINEX(11) starts below the group heading, which spans both Is
            ' columns.
            .DrawLine(Pens.Black, LINEX(1), J4, LINEX(1), J2)
            .DrawLine(Pens.Black, LINEX(2), J4, LINEX(2), J2 - 24)
            .DrawLine(Pens.Black, LINEX(11), J4 + 24, LINEX(11), J2 - 24)
            .DrawLine(Pens.Black, LINEX(12), J4, LINEX(12), J2)
            .DrawLine(Pens.Black, LINEX(13), J4, LINEX(13), J2)
            ' The check section starts one row below the second table, so its position moves with
            ' the number of layers.
            Y5 = J2 + 24
            .DrawString("3) 即時沈下量照査について", FONTAP, Brushes.Black, 142, Y5)
            .DrawString("  改良地盤の即時沈下量に対する安全性を確認する。", FONTAP, Brushes.Black, 156, Y5 + 20)
            .DrawString("・改良地盤の即時沈下量 ", FONTAP, Brushes.Black, 184, Y5 + 40)
            ' Se and the allowable Sea, PrintLines(27), are both drawn with stringFormat03 at x
            ' 350, so they line up.
            .DrawString("Se  ＝ " & PrintLines(423) & " ｍ", FONTAP, Brushes.Black, 350, Y5 + 40, stringFormat03)
            .DrawString("・許容即時沈下量 ", FONTAP, Brushes.Black, 184, Y5 + 60)
            .DrawString("Sea ＝ " & PrintLines(27) & " ｍ", FONTAP, Brushes.Black, 350, Y5 + 60, stringFormat03)
            Y5 = Y5 + 92
            ' The verdict comes from the ImprovedGroundTable(22) flag, not from comparing the two printed
            ' values. Any nonzero value prints the failure text in red.
            If ImprovedGroundTable(22) = 0 Then
                .DrawString("・判定　　Sea ≧ Se で沈下に対しては安全となる。", FONTAP, Brushes.Black, 184, Y5)          ' 判定印字
            Else
                .DrawString("・判定　　Sea ＜ Se で沈下に対しては不安定で地盤改良等の見直しが必要となる。", FONTAP, Brushes.Red, 184, Y5)          ' 判定印字
            End If

        End With
    End Sub

End Class
