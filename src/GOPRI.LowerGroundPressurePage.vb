' Draws one printed page for the lower-ground check. It shows a heading, the qdn formula in
' symbols, the same formula with values filled in, a legend of symbols, a grid table of
' improved-ground layers and, when allowed, a schematic drawing. Every figure is a preformatted
' string read from the class-level PrintLines array; the page lays those strings out and does no
' arithmetic on them. Placement runs top to bottom through running y values (Y5, then J4, J5 and
' J2) and the shared LINEX column array, which is reassigned between the formula part and the
' table. ConditionTable values set the number of layer rows, whether the schematic appears and
' which drawing it uses.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    '*******************************************************************************

    Private Sub PrintDocument13_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument13.PrintPage

        ' PNO is incremented before the shared header and footer routines run, so any of them that
        ' reads it sees this page's count. HasMorePages is never set, so the print job ends after
        ' this page.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNumber(e.Graphics)
        PageFooter(e.Graphics)

        With e.Graphics
            ' These first LINEX values are x positions for the formula and legend part. LINEX(2)
            ' and LINEX(3) indent the sub-heading and its note, LINEX(4) starts the formula,
            ' LINEX(5) holds legend symbols and LINEX(6) holds their descriptions.
            LINEX(1) = 120
            LINEX(2) = 142
            LINEX(3) = 156
            LINEX(4) = 184
            LINEX(5) = 255
            LINEX(6) = 258
            LINEX(7) = 312
            J1 = 116
            J3 = 24
            J4 = J2 + J3
            X5 = 148
            X6 = 312
            ' Str formats the number with a leading sign position, so a positive value prints with
            ' a leading space.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            '*************************************************************************************** ^2
            .DrawString("5.　下部地盤の照査", FONTAP, Brushes.Black, LINEX(1), J1)
            Y5 = J1 + J3 * 0
            .DrawString("1) 下部地盤に作用する接地圧の算定", FONTAP, Brushes.Black, LINEX(2), Y5 + 32)
            .DrawString("  深さ方向に応力分散効果を考え照査する。この場合、改良地盤の重量を加算する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 56)
            Y5 = Y5 + 80
            DAT1 = "qdn ＝  " : DAT2 = "  ( B' + 2・H・tanθ）× ( L' + 2・H・tanθ）"
            DAT4 = "qdn " : DAT5 = "( " + PrintLines(481) + " + 2 × " + PrintLines(480) + " × tan" + PrintLines(483) + "°) × ( " + PrintLines(482) + " + 2 × " + PrintLines(480) + " × tan" + PrintLines(483) + "°)"
            DAT6 = PrintLines(451) + " × " + PrintLines(481) + " × " + PrintLines(482)
            ' LINE1 is the width of the "qdn ＝" label and sets where fractions start. LINE2 and
            ' LINE5 are the widths of the symbolic and numeric denominators, and they size the
            ' fraction bars. LINE14 lines up each continuation "＝" under the first equals sign.
            ' LINE3 is the width of a padded description and sets where the legend values begin.
            LINE1 = .MeasureString(DAT1, FONTAP).Width : LINE2 = .MeasureString(DAT2, FONTAP).Width : LINE4 = .MeasureString(DAT2, FONTAP).Width : LINE5 = .MeasureString(DAT5, FONTAP).Width : LINE14 = .MeasureString("qdn ", FONTAP).Width : LINE3 = .MeasureString("：敷鉄板下面の接地圧　　　 ", FONTAP).Width
            ' The numerator is placed at the midpoint of the denominator's measured width, the
            ' same centre-point anchoring that stringFormat01 gets for the table column centres.
            .DrawString("Pmax' × B' × L'", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2 + 2, Y5, stringFormat01)
            .DrawString("qdn ＝　 ", FONTAP, Brushes.Black, LINEX(4), Y5 + 10)
            .DrawString(" + Σ(γi × Hi) ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 + 6, Y5 + 10)
            .DrawString("  ( B' + 2・H・tanθ）× ( L' + 2・H・tanθ）", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
            ' The fraction bar sits at Y5 + 18, between the numerator drawn at Y5 and the
            ' denominator drawn at Y5 + 20. It is 2 units longer than the denominator text so that
            ' it covers it.
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE2 + 2, Y5 + 18)
            '**** ３段目 ****
            Y5 = Y5 + 40
            ' In the substituted fraction, the numerator shows Pmax' × B' × L' from
            ' PrintLines(451), (481) and (482). The denominator DAT5 reuses H from (480) and θ
            ' from (483) in both factors.
            .DrawString(DAT6, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5, stringFormat01)
            .DrawString("＝ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 10)
            .DrawString(DAT5, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5 + 20, stringFormat01)
            .DrawString(" + " + PrintLines(484), FONTAP, Brushes.Black, LINEX(4) + LINE14 + 8, Y5 + 40)
            ' The two evaluated terms come from PrintLines(476) and (477), and the final qdn comes
            ' from (479). They are printed as given, with no check that they add up.
            .DrawString("＝ " + PrintLines(476) + " + " + PrintLines(477), FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 60)
            .DrawString("＝ " + PrintLines(479) + " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 80)
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE5 + 2, Y5 + 18)
            '**** ４段目 ****
            Y5 = Y5 + 100
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
            .DrawString("qdn", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：下部地盤に作用する接地圧（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Pmax'", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：敷鉄板下面の接地圧", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            ' Each legend value starts at LINEX(6) + LINE3, so values line up in one column just
            ' past the description text.
            .DrawString("Pmax ＝ " + PrintLines(451) + " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, stringFormat03)
            .DrawString("B' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：敷鉄板の有効幅", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("B' ＝ " + PrintLines(481) + " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, stringFormat03)
            '**** ５段目 ****
            Y5 = Y5 + 60
            .DrawString("L' ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：敷鉄板の有効長", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("L' ＝ " + PrintLines(482) + " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5, stringFormat03)
            .DrawString("H ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：改良地盤の厚さ", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("H  ＝ " + PrintLines(480) + " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, stringFormat03)
            .DrawString("θ ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：荷重分散角度", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("θ ＝ " + PrintLines(483) + " °", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, stringFormat03)
            '**** ６段目 ****
            Y5 = Y5 + 60
            .DrawString("Σ(γi×Hi) ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：各層の合計重量", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Σ(γi×Hi) ＝ " + PrintLines(484) + " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5, stringFormat03)
            '**** ７段目 ****
            .DrawString("γi ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：ｉ層の単位体積重量（kN/m3）", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            '**** ８段目 ****
            .DrawString("Hi ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：ｉ層の地盤改良層厚（ｍ）", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)

            '*************************************************************************************** ^7 
            Y5 = Y5 + 60
            LINEX(1) = 176
            LINEX(2) = 224
            LINEX(3) = 298
            LINEX(4) = 372
            LINEX(5) = 446
            LINEX(6) = 530
            LINEX(7) = 614
            ' LINEX(8) to LINEX(10) only feed ColumnCentres(7) to (9) in the loop below. The table
            ' itself uses LINEX(1) to LINEX(7), which give six columns.
            LINEX(8) = 600 : LINEX(9) = 664 : LINEX(10) = 748
            J3 = 24
            '***---------------------------------
            For I = 1 To 9
                ' Each centre is the midpoint of two neighbouring borders. For example, column 2
                ' is (224 + 298) / 2 = 261.
                ColumnCentres(I) = (LINEX(I) + LINEX(I + 1)) / 2
            Next I
            '************************
            J4 = Y5 + 20
            .DrawString("No", FONTAP, Brushes.Black, ColumnCentres(1), J4 + 40, stringFormat01)
            .DrawString("層厚", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 16, stringFormat01)
            .DrawString("Ti", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 40, stringFormat01)
            .DrawString("(m)", FONTAP, Brushes.Black, ColumnCentres(2), J4 + 64, stringFormat01)
            .DrawString("累加", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 4, stringFormat01)
            .DrawString("層厚", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 28, stringFormat01)
            .DrawString("ΣT", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 52, stringFormat01)
            .DrawString("(m)", FONTAP, Brushes.Black, ColumnCentres(3), J4 + 76, stringFormat01)
            .DrawString("地盤", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 4, stringFormat01)
            .DrawString("改良厚", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 28, stringFormat01)
            .DrawString("Hi", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 52, stringFormat01)
            .DrawString("(m)", FONTAP, Brushes.Black, ColumnCentres(4), J4 + 76, stringFormat01)
            .DrawString("土の", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 4, stringFormat01)
            .DrawString("単位重量", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 28, stringFormat01)
            .DrawString("γi", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 52, stringFormat01)
            .DrawString("(kN/m3)", FONTAP, Brushes.Black, ColumnCentres(5), J4 + 76, stringFormat01)
            .DrawString("層の重量", FONTAP, Brushes.Black, ColumnCentres(6), J4 + 16, stringFormat01)
            .DrawString("γi・Hi", FONTAP, Brushes.Black, ColumnCentres(6), J4 + 40, stringFormat01)
            .DrawString("(kN/m3)", FONTAP, Brushes.Black, ColumnCentres(6), J4 + 64, stringFormat01)
            ' The header band is 96 units high, and the first data row is drawn 4 units below its
            ' bottom rule, at J4 + 100.
            J5 = J4 + 100
            ' Layer data starts at PrintLines(520), and each layer takes a block of 7 entries.
            ' Only offsets 0 to 4 are printed, so the second row reads 527 to 531.
            J6 = 520
            ' One table row per improved layer; the row count is ConditionTable(55) + 1, so a value of
            ' 0 still prints one row.
            J7 = ConditionTable(55) + 1
            '**** 改良地盤の数だけ ループする
            For I = 1 To J7
                .DrawString(I, FONTAP, Brushes.Black, ColumnCentres(1), J5, stringFormat01)
                ' Each value is anchored 4 units left of a column's right border. Offset 0 goes in
                ' Ti, 1 in ΣT, 2 in Hi, 3 in γi and 4 in γi·Hi.
                .DrawString(PrintLines(J6), FONTAP, Brushes.Black, LINEX(3) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J6 + 1), FONTAP, Brushes.Black, LINEX(4) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J6 + 2), FONTAP, Brushes.Black, LINEX(5) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J6 + 4), FONTAP, Brushes.Black, LINEX(7) - 4, J5, stringFormat02)
                .DrawString(PrintLines(J6 + 3), FONTAP, Brushes.Black, LINEX(6) - 4, J5, stringFormat02)
                J6 = J6 + 7
                J5 = J5 + J3
            Next I
            '*** 合計 ***
            .DrawString("合計", FONTAP, Brushes.Black, (LINEX(1) + LINEX(3)) / 2, J5, stringFormat01)
            .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(3), J5, stringFormat01)
            ' The Hi total is read from PrintLines(22).
            .DrawString(PrintLines(22), FONTAP, Brushes.Black, LINEX(5) - 4, J5, stringFormat02)
            .DrawString("―", FONTAP, Brushes.Black, ColumnCentres(5), J5, stringFormat01)
            ' This is the same PrintLines(484) string shown as Σ(γi×Hi) in the formula and the
            ' legend, so the table total and the formula term always match.
            .DrawString(PrintLines(484), FONTAP, Brushes.Black, LINEX(7) - 4, J5, stringFormat02)

            '**** グラフ作成 ****
            J2 = J4 + 96 + J3 * (ConditionTable(55) + 2)
            '**** GRAPH SQARE DRAW
            J5 = J4 + 96
            ' The top border is drawn once at J4. No rule divides the header lines, so the first
            ' inner rule is the header's bottom edge at J4 + 96.
            .DrawLine(Pens.Black, LINEX(1), J4, LINEX(7), J4)
            ' The horizontal rules run from the header bottom (J4 + 96) to J2 in 24-unit steps.
            ' For ConditionTable(55) = 2 there are three layer rows plus the total row, so rules fall
            ' at J4 + 96, +120, +144, +168 and +192.
            For I = J5 To J2 Step J3
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(7), I)
            Next I
            For I = 1 To 7
                ' The vertical borders run from the top rule down to J2, so they stop exactly at
                ' the last horizontal rule.
                .DrawLine(Pens.Black, LINEX(I), J4, LINEX(I), J2)
            Next I
            J4 = J2 + 24
            ' The schematic is drawn only when ConditionTable(57) is 6 or less.
            If ConditionTable(57) <= 6# Then
                .DrawString("図－3.3　模　式　図", FONTAP, Brushes.Black, 380, J2 + 240, stringFormat01)
                ' PLANX, PLANY, VIEWSCALE and GRAPPATH are assigned just before VIEW1, which is
                ' passed only the Graphics object. The drawing starts 30 units below the table,
                ' and its caption sits 240 units below the table.
                PLANX = 260 : PLANY = J2 + 30
                ' ConditionTable(1) = 2 selects the GRAPPATH28 drawing; any other value selects
                ' GRAPPATH41. Both use the same 0.3 scale.
                If ConditionTable(1) = 2 Then
                    VIEWSCALE = 0.3 : GRAPPATH = GRAPPATH28
                Else
                    VIEWSCALE = 0.3 : GRAPPATH = GRAPPATH41
                End If
                VIEW1(e.Graphics)
            End If
        End With
    End Sub

    Private Sub PrintDocument21_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument21.PrintPage
    End Sub

End Class
