' Draws one printed page of a report. First it draws the shared page parts (print area, date, page
' number, footer). Then it draws a four-column ruled table of machine dimensions and loads, ground
' pressures and steel-plate properties, and below it two diagrams picked by machine type. The
' values are taken as ready-made strings from PrintLines. ConditionTable entries decide which item
' labels, pressure rows and diagrams appear. Layout numbers are kept in class fields such as
' LINEX, ColumnCentres, J1 to J7 and the PLAN fields, so each one must be set before the code that
' reads it.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits Form


    ''' <summary>
    ''' All drawing for the page happens in this one handler, on e.Graphics. The table rows depend
    ''' on how many pressure rows the ConditionTable flags add, and the ruling and diagram positions
    ''' depend on where the last row fell.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument2.PrintPage

        ' PNO is raised before PageNumber is called, so the count already includes this page.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNumber(e.Graphics)
        Call PageFooter(e.Graphics)
        With e.Graphics
            ' LINEX(1) to LINEX(5) are the x positions of the five vertical rules. They give an
            ' item column 348 units wide (128 to 476), a symbol column (476 to 524), a unit column
            ' (524 to 588) and a value column (588 to 716).
            LINEX(1) = 128 : LINEX(2) = 476 : LINEX(3) = 524
            LINEX(4) = 588 : LINEX(5) = 716 : LINEX(6) = 664

            ' These are the column centres, e.g. ColumnCentres(2) = (476 + 524) / 2 = 500. Headers,
            ' symbols and units are anchored here with stringFormat01. Values instead anchor at
            ' LINEX(5) - 8 = 708 with stringFormat02.
            For I = 1 To 4
                ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            Next

            ' J1 is the y of row 0 and J3 is the row pitch, so row n is drawn at J1 + J3 * n. For
            ' example, row 3 lands at 116 + 72 = 188.
            J1 = 116
            J3 = 24

            'ページ数
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Row 0 is the section title. It starts at x 116, just left of the table's left rule
            ' at 128, and sits above the top rule.
            J4 = J1 + J3 * 0 : .DrawString("  2.　施工機械・敷き鉄板", FONTAP, Brushes.Black, 116, J4)

            ' J7 is the y of the table's top rule: 140 - 4 = 136. Every rule is drawn J3 apart
            ' from J7, so each row's text starts 4 units below its own top rule.
            J4 = J1 + J3 * 1 : J7 = J4 - 4
            .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, ColumnCentres(1), J4, stringFormat01)
            .DrawString("記号", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString("単位", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
            .DrawString("数　 　 値", FONTAP, Brushes.Black, ColumnCentres(4), J4, stringFormat01)

            J4 = J1 + J3 * 2
            ' Section headings take a whole row but print only in the item column. They still get
            ' the full set of rules drawn across them at the end.
            .DrawString("＊　施工機械寸法・荷重　＊", FONTAP, Brushes.Black, LINEX(1) + 8, J4)

            J4 = J1 + J3 * 3
            ' ConditionTable(0) selects machine type 1 to 5. Any other value leaves the item label
            ' blank, but the symbol, value and unit still print.
            Select Case ConditionTable(0)
                Case 1 : .DrawString("クローラ短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 2 : .DrawString("アウトリガフロート短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 3 : .DrawString("三点支持機クローラ短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 4 : .DrawString("杭打機短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 5 : .DrawString("履帯短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            End Select
            .DrawString("Ｂ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            ' PrintLines indices do not follow row order. B and L use 9 and 10, the loads W to ΣW
            ' use 34 to 38, and the pressures P1 to P3 use 39 to 42. The remaining rows use 11 to
            ' 20.
            .DrawString(PrintLines(9), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 4
            Select Case ConditionTable(0)
                Case 1 : .DrawString("クローラ長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 2 : .DrawString("アウトリガフロート長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 3 : .DrawString("三点支持機クローラ長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 4 : .DrawString("杭打機長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 5 : .DrawString("履帯長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            End Select
            .DrawString("Ｌ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(10), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 5
            Select Case ConditionTable(0)
                ' Machine types 1 and 2 share the same weight label. Each Select below maps the
                ' five types to their own wording.
                Case 1, 2 : .DrawString("クレーン自重", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 3 : .DrawString("三点支持機重量", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 4 : .DrawString("杭打機重量", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 5 : .DrawString("機械自重", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            End Select
            .DrawString("Ｗ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(34), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 6
            Select Case ConditionTable(0)
                Case 1, 2, 5 : .DrawString("吊り荷重", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 3 : .DrawString("リーダ等", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 4 : .DrawString("押込み・引抜き力", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            End Select
            .DrawString("T1", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(35), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 7
            Select Case ConditionTable(0)
                Case 1, 2, 5 : .DrawString("吊り金具他", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 3 : .DrawString("オーガ他", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                Case 4 : .DrawString("定規鉄板等", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            End Select
            .DrawString("T2", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(36), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 8
            .DrawString("その他荷重", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("T3", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(37), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * 9
            ' ΣW is only labelled with its formula here. The printed value is PrintLines(38) as
            ' given, not a sum worked out on this page.
            .DrawString("全重量　ΣW＝Ｗ＋T1＋T2＋T3", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("ΣW", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(38), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            ' J5 is the index of the next free row. Travel (ConditionTable(5) = 1) adds one pressure
            ' row, side lifting (ConditionTable(4) = 1) adds three, and otherwise none is added. The
            ' rows below therefore start at row 10, 11 or 13. Travel takes precedence when both
            ' flags are 1.
            J5 = 10
            J4 = J1 + J3 * J5
            ' With the travel flag set, PrintLines(39) is printed and PrintLines(40) to (42) are
            ' not, whatever ConditionTable(4) holds.
            If ConditionTable(5) = 1 Then
                .DrawString("走行時接地圧:P1=0.5ΣW/(B*L)", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("P1", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(39), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J5 = J5 + 1

            ElseIf ConditionTable(4) = 1 Then '作業時側方吊り
                .DrawString("作業時側方吊り接地圧:P1=0.75ΣW/(B*L)", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("P1", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(40), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

                ' P2 and P3 are placed at J5 + 1 and J5 + 2 while J5 is still 10, so they fill
                ' rows 11 and 12. J5 is advanced past all three rows only afterwards.
                J4 = J1 + J3 * (J5 + 1)
                .DrawString("作業時前方吊り接地圧:P2=0.5ΣW/(0.75B*L)*2", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("P2", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(41), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

                J4 = J1 + J3 * (J5 + 2)
                .DrawString("作業時斜め前方吊り接地圧:P3=0.7ΣW/(0.9B*L)*2", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
                .DrawString("P3", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
                .DrawString(PrintLines(42), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
                .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)
                J5 = J5 + 3
            Else
                ' This leaves J5 at 10, so the maximum-pressure row takes row 10 directly under
                ' ΣW.
                J5 = J5 + 0
            End If

            ' Every row from here down is placed relative to J5. For example, with side lifting J5
            ' = 13, so this row is at 116 + 24 * 13 = 428 and the last table row, L', is at row
            ' 23.
            J4 = J1 + J3 * J5
            .DrawString("最大接地圧", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("Ｐ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(11), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 1)
            .DrawString("衝撃係数", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("ｉ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(12), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 2)
            .DrawString("荷重分散角度", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("θ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(13), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("度", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            ' This heading splits the plate rows from the machine rows. It uses row J5 + 3, so the
            ' plate rows begin at J5 + 4.
            J4 = J1 + J3 * (J5 + 3)
            .DrawString("＊　敷鉄板　＊", FONTAP, Brushes.Black, LINEX(1) + 8, J4)

            J4 = J1 + J3 * (J5 + 4)
            .DrawString("敷鉄板の厚さ", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("t", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(14), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("mm", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 5)
            .DrawString("敷鉄板の短辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("PB", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(15), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 6)
            .DrawString("敷鉄板の長辺長", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("PL", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(16), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 7)
            .DrawString("敷鉄板の変形係数", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("Ｅ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(17), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("kN/㎡", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 8)
            .DrawString("敷鉄板の有効面積率", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("ｆ", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            ' With ConditionTable(15) = 0 no ratio is shown. A dash is centred in the value column,
            ' but the % unit still prints.
            If ConditionTable(15) = 0 Then
                .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(4), J4, stringFormat01)
            Else
                .DrawString(PrintLines(18), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            End If
            .DrawString("％", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 9)
            ' B' and L' are also only labelled with their formulas. Their values are
            ' PrintLines(19) and (20) as supplied.
            .DrawString("敷鉄板の載荷有効幅：B'=PB・√f", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("B'", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(19), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            J4 = J1 + J3 * (J5 + 10)
            .DrawString("敷鉄板の載荷有効長：L'=PL・√f", FONTAP, Brushes.Black, LINEX(1) + 8, J4)
            .DrawString("L'", FONTAP, Brushes.Black, ColumnCentres(2), J4, stringFormat01)
            .DrawString(PrintLines(20), FONTAP, Brushes.Black, LINEX(5) - 8, J4, stringFormat02)
            .DrawString("ｍ", FONTAP, Brushes.Black, ColumnCentres(3), J4, stringFormat01)

            ' J4 is now the row just below the table. The figure caption is centred at x 380 and
            ' placed 290 lower, and the diagram positions below are also offsets from this J4.
            J4 = J1 + J3 * (J5 + 11)
            .DrawString("図－1.2　模　式　図", FONTAP, Brushes.Black, 380, J4 + 290, stringFormat01)

            ' J2 is the bottom rule. J7 + J3 * (J5 + 10) falls at the bottom edge of the L' row,
            ' which is row J5 + 10. With J5 = 10, the horizontal rules run from 136 to 616, giving
            ' 21 lines around 20 rows.
            J2 = J7 + J3 * (J5 + 10)
            ' The loop steps by J3 and includes both ends, so the first pass draws the top rule at
            ' J7 and the last draws the bottom rule at J2.
            For I = J7 To J2 Step J3
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(5), I)
            Next
            ' The five vertical rules span the full height from J7 to J2, through the heading rows
            ' as well.
            For I = 1 To 5
                .DrawLine(Pens.Black, LINEX(I), J7, LINEX(I), J2)
            Next


            ' Every branch sets PLANX = 265, PLANY = J4 + 300, PLANX2 = 400, PLANY2 = J4 + 60 and
            ' VIEWSCALE = 0.45. Only PLANY1 and the GRAPPATH pair differ between them.
            If ConditionTable(0) = 1 Then 'クローラ
                PLANX = 265 : PLANY = J4 + 300
                PLANX1 = 120
                PLANY1 = J4 + 120
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.45
                ' VIEW2 and VIEW3 are passed only the Graphics. The position, scale and path
                ' fields are therefore all assigned before each call.
                GRAPPATHL = GRAPPATH1
                Call VIEW2(e.Graphics)

                GRAPPATHR = GRAPPATH2
                Call VIEW3(e.Graphics)

            ElseIf ConditionTable(0) = 2 Then 'アウトリガ
                PLANX = 265 : PLANY = J4 + 300
                PLANX1 = 120
                ' PLANY1 is 120 below J4 for type 1, 90 for type 2, 40 for types 3 and 4, and 60
                ' otherwise.
                PLANY1 = J4 + 90
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.45
                GRAPPATHL = GRAPPATH10
                Call VIEW2(e.Graphics)

                GRAPPATHR = GRAPPATH11
                Call VIEW3(e.Graphics)

            ElseIf ConditionTable(0) = 3 Then  '三点支持機クローラ
                PLANX = 265 : PLANY = J4 + 300
                PLANX1 = 120
                PLANY1 = J4 + 40
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.45
                GRAPPATHL = GRAPPATH19
                Call VIEW2(e.Graphics)

                GRAPPATHR = GRAPPATH20
                Call VIEW3(e.Graphics)

            ElseIf ConditionTable(0) = 4 Then  '杭打機
                PLANX = 265 : PLANY = J4 + 300
                PLANX1 = 120
                PLANY1 = J4 + 40
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.45
                GRAPPATHL = GRAPPATH8
                Call VIEW2(e.Graphics)

                GRAPPATHR = GRAPPATH9
                Call VIEW3(e.Graphics)
            Else
                ' Type 5 and any value outside 1 to 5 both end up here with GRAPPATH29 and
                ' GRAPPATH30. So a diagram is drawn even when the item labels above were left
                ' blank.
                PLANX = 265 : PLANY = J4 + 300
                PLANX1 = 120
                PLANY1 = J4 + 60
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.45
                GRAPPATHL = GRAPPATH29
                Call VIEW2(e.Graphics)

                GRAPPATHR = GRAPPATH30
                Call VIEW3(e.Graphics)
            End If

        End With
    End Sub


End Class
