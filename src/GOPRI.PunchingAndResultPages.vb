' Draws two printed report pages for the form and handles a few controls. The first page lays out
' the punching-failure check: the formula as stacked fractions, first in symbols and then with
' numbers substituted, followed by a legend of symbols, the verdict and a diagram. The second page
' lists every bearing, settlement and punching verdict. Both pages only place text already held in
' PrintLines and read pass/fail flags from the ground tables; they compute nothing themselves.
' They share form-level layout state (the PNO page counter, LINEX columns, J1/J3 row spacing,
' FONTAP, the string formats and Y5 as the running row). The font buttons and the list box change
' settings and then call PageSet.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument17_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument17.PrintPage
        ' PNO is raised before PageNumber runs, so the number shown is this page's own.
        PNO = PNO + 1
        PrintArea(e.Graphics) : DateTime(e.Graphics) : PageNumber(e.Graphics) : PageFooter(e.Graphics)
        With e.Graphics
            ' Columns are reset on every page because LINEX is shared. LINEX(4) is the left edge
            ' of the formula, LINEX(5) holds symbols drawn with stringFormat02, and LINEX(6) holds
            ' their descriptions.
            LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312
            ' J1 is the heading row and J3 is the 24-unit pitch that Y5 advances by. J4 takes
            ' whatever J2 already holds, since J2 is not set here.
            J1 = 116 : J3 = 24 : J4 = J2 + J3 : X5 = 148 : X6 = 312
            ' Str adds a leading space before non-negative numbers, so BPNON prints one character
            ' right of x 20 at the bottom-left (y 1100).
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("7.　パンチング破壊の照査", FONTAP, Brushes.Black, LINEX(1), J1)

            Y5 = J1 + J3 * 1
            .DrawString("1) 上載荷重による押し抜きせん断応力と改良層の粘着力の釣り合いの検討", FONTAP, Brushes.Black, LINEX(2), Y5)
            Y5 = Y5 + J3 * 2
            DAT1 = "Qap ＝  "
            DAT2 = " Fsp "
            DAT4 = "Qap ≦  Fsp ×   2・C・H・( B' + L' ) "
            DAT6 = "  2・C・H・( B' + L' )"
            ' Substitutes numbers into 2·C·H·(B' + L') using the same PrintLines slots the legend
            ' shows for C (495), H (496), B' (492) and L' (493). For example, 50, 1.0, 2 and 3
            ' give " 2 × 50 × 1.0 × ( 2 + 3 )".
            DAT5 = " 2 × " & PrintLines(495) & " × " & PrintLines(496) & " × ( " & PrintLines(492) & " + " & PrintLines(493) & " )"
            DAT7 = PrintLines(492) & " × " & PrintLines(493)
            DAT8 = "＝ "
            DAT9 = "Qap "
            DAT10 = PrintLines(490) & " ≦ " & PrintLines(491) & " × "
            ' Widths are measured with this page's Graphics and FONTAP, so the fraction bars and
            ' centred parts follow whatever font FONTAP currently holds instead of fixed offsets.
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE4 = .MeasureString(DAT4, FONTAP).Width
            LINE6 = .MeasureString(DAT6, FONTAP).Width
            LINE5 = .MeasureString(DAT5, FONTAP).Width
            LINE7 = .MeasureString(DAT7, FONTAP).Width
            ' This label is never drawn from this string. Its width LINE3 only serves as the fixed
            ' indent of the value column in the legend and in part (2).
            LINE3 = .MeasureString("：改良地盤のパンチング破壊支持力度　　 ", FONTAP).Width

            LINE8 = .MeasureString(PrintLines(491), FONTAP).Width
            LINE9 = .MeasureString(DAT8, FONTAP).Width
            LINE10 = .MeasureString(DAT9, FONTAP).Width
            LINE14 = .MeasureString("Qap ", FONTAP).Width
            LINE12 = .MeasureString(" × ", FONTAP).Width

            ' The symbolic row uses three sub-rows: numerators at Y5, the "Qap ＝", "×" and "+ qa"
            ' line at Y5+10, and denominators at Y5+20. Each numerator's x is its span start plus
            ' half the span width, so stringFormat01 places it against the middle of its fraction.
            .DrawString("1", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5, stringFormat01)
            .DrawString("  2・C・H・( B' + L' )　", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 + LINE12 + LINE6 / 2, Y5, stringFormat01)
            .DrawString("Qap ＝ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 10)
            .DrawString(" × ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2, Y5 + 10)
            .DrawString(" + qa", FONTAP, Brushes.Black, LINEX(4) + LINE4 + 2, Y5 + 10)
            .DrawString(" Fsp ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5 + 20, stringFormat01)
            .DrawString("  B' × L' ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 + LINE12 + LINE6 / 2, Y5 + 20, stringFormat01)
            ' The bars sit at Y5+18, between the numerator and denominator sub-rows. The first
            ' spans the 1/Fsp fraction (LINE2 wide). The second runs from after " × " to the end
            ' of DAT4's measured width, which is also where " + qa" starts.
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 0, Y5 + 18, LINEX(4) + LINE1 + LINE2 + 2, Y5 + 18)
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + LINE2 + LINE12 + 2, Y5 + 18, LINEX(4) + LINE4 + 2, Y5 + 18)

            ' The numeric row repeats the layout, but LINE8 (the width of the Fsp value) and LINE5
            ' (the width of DAT5) replace the symbolic widths. This keeps the bars and " + qa"
            ' matched to the actual numbers.
            Y5 = Y5 + 40
            .DrawString("  1　", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 / 2, Y5, stringFormat01)
            .DrawString(DAT5, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 + LINE12 + LINE5 / 2, Y5, stringFormat01)
            ' LINE10 is the width of "Qap ", so this "＝" and the two result lines below line up
            ' under the "＝" of "Qap ＝" in the row above.
            .DrawString("＝ ", FONTAP, Brushes.Black, LINEX(4) + LINE10 + 0, Y5 + 10)
            .DrawString(" × ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 + 2, Y5 + 10)
            .DrawString(" + " & PrintLines(498), FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 + LINE12 + LINE5 + 4, Y5 + 10)
            .DrawString(PrintLines(491), FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 / 2 + 2, Y5 + 20, stringFormat01)
            .DrawString(DAT7, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE8 + LINE12 + LINE5 / 2, Y5 + 20, stringFormat01)
            ' The partial result PrintLines(501) plus qa, and then the final Qap from
            ' PrintLines(499), take the next two rows at Y5+40 and Y5+60.
            .DrawString(DAT8 & PrintLines(501) & " + " & PrintLines(498), FONTAP, Brushes.Black, LINEX(4) + LINE10, Y5 + 40)
            .DrawString(DAT8 & PrintLines(499) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE10, Y5 + 60)
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE8 + 2, Y5 + 18)
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + LINE8 + LINE12 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE8 + LINE12 + LINE5 + 2, Y5 + 18)

            ' The legend puts each symbol at LINEX(5), its description at LINEX(6) and its value
            ' at LINEX(6)+LINE3 with stringFormat03. The rows are 20 apart, and the five rows here
            ' fill offsets 0 to 80.
            Y5 = Y5 + 80
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
            .DrawString("Qap'", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：パンチング破壊支持力度", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Qap ＝ " & PrintLines(499) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5, stringFormat03)
            .DrawString("Qs", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：改良地盤の押し抜きせん断耐力", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("Qs   ＝ " & PrintLines(497) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, stringFormat03)
            .DrawString("Fsp ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：パンチング破壊安全率", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("Fsp  ＝ " & PrintLines(491), FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, stringFormat03)

            .DrawString("qa", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
            .DrawString("：下部地盤の許容支持力度", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            .DrawString("qa  ＝ " & PrintLines(498) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 60, stringFormat03)

            .DrawString("B' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 80, stringFormat02)
            .DrawString("：敷鉄板の有効幅", FONTAP, Brushes.Black, LINEX(6), Y5 + 80)
            .DrawString("B' ＝ " & PrintLines(492) & " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 80, stringFormat03)

            ' A 100 step moves past the five rows above, so L' starts a fresh block of four rows
            ' at offsets 0 to 60.
            Y5 = Y5 + 100
            .DrawString("L' ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：敷鉄板の有効長", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("L' ＝ " & PrintLines(493) & " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5, stringFormat03)

            .DrawString("C ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：改良地盤のせん断強度", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            ' C shows PrintLines(495) labelled as qu/2, and qu comes from slot 494 on the next
            ' row. The page does no halving, so the two slots must agree upstream.
            .DrawString("C ＝ qu/2 ＝ " & PrintLines(495) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, stringFormat03)
            .DrawString("qu ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：改良地盤の一軸圧縮強度", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("qu ＝ " & PrintLines(494) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, stringFormat03)


            .DrawString("H ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
            .DrawString("：改良地盤の厚さ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            .DrawString("H  ＝ " & PrintLines(496) & " ｍ", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 60, stringFormat03)

            ' Moves past the four-row block so that part (2) starts below H.
            Y5 = Y5 + 80
            .DrawString("(2) パンチング破壊照査について", FONTAP, Brushes.Black, 142, Y5)
            .DrawString("  改良地盤のパンチング破壊に対する安全性を確認する。", FONTAP, Brushes.Black, 156, Y5 + 20)

            .DrawString("・改良地盤のパンチング破壊支持力度", FONTAP, Brushes.Black, 184, Y5 + 40)
            .DrawString("Qap 　＝ " & PrintLines(499) & " kN/㎡", FONTAP, Brushes.Black, 184 + LINE3, Y5 + 40)

            .DrawString("・敷鉄板下面の接地圧", FONTAP, Brushes.Black, 184, Y5 + 60)
            .DrawString("Pmax' ＝ " & PrintLines(490) & " kN/㎡", FONTAP, Brushes.Black, 184 + LINE3, Y5 + 60)
            ' Part (2) used offsets up to 60. The extra 24 sets the verdict apart from the values
            ' it compares.
            Y5 = Y5 + 84
            ' Zero in LowerGroundTable(50) means the punching check passed, and any other value prints
            ' the red failure text. The summary page reads the same flag, so both pages always
            ' agree.
            If LowerGroundTable(50) = 0 Then
                .DrawString("・判定　　Qap ≧ Pmax' でパンチング破壊に対しては安全となる。", FONTAP, Brushes.Black, 184, Y5)
            Else
                .DrawString("・判定　　Qap ＜ Pmax' でパンチング破壊に対しては不安定で地盤改良等の変更が", FONTAP, Brushes.Red, 184, Y5)

                .DrawString("                               必要となる。", FONTAP, Brushes.Red, 184, Y5 + 20)
            End If
            ' ConditionTable(57) above 6 chooses caption 3.5, and anything else (including 6)
            ' chooses 3.6. The caption is centred at x 420, 448 units below the verdict row, under
            ' the diagram whose top is at Y5+48.
            If ConditionTable(57) > 6 Then
                .DrawString("図－3.5　模　式　図", FONTAP, Brushes.Black, 420, Y5 + 448, stringFormat01)
            Else
                .DrawString("図－3.6　模　式　図", FONTAP, Brushes.Black, 420, Y5 + 448, stringFormat01)
            End If
            ' These shared fields are set just before VIEW1, which is passed only the Graphics
            ' object. The diagram's position, scale and image path therefore reach it through this
            ' state, and GRAPPATH35 picks the image for this page.
            PLANX = 150
            PLANY = Y5 + 48
            VIEWSCALE = 0.6
            GRAPPATH = GRAPPATH35 : VIEW1(e.Graphics)
        End With
    End Sub
    ''' <summary>
    ''' This draws the summary page. When ConditionTable(1) is 1 or 2, improved-ground sections 3 to 5
    ''' are added, and when it is 2 the punching section 6 is added as well. A value of 3 also
    ''' changes the chapter heading.
    ''' </summary>
    Private Sub PrintDocument18_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument18.PrintPage
        ' The header sequence and layout values match the punching page, so both pages share
        ' margins, the page counter and the footer.
        PNO = PNO + 1
        PrintArea(e.Graphics) : DateTime(e.Graphics) : PageNumber(e.Graphics) : PageFooter(e.Graphics)
        With e.Graphics
            LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312
            J1 = 116 : J3 = 24 : J4 = J2 + J3 : X5 = 148 : X6 = 312
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            If ConditionTable(1) = 3 Then
                .DrawString("§3.　照査結果の一覧", FONTAP, Brushes.Black, 116, J1)
            Else
                .DrawString("§4.　照査結果の一覧", FONTAP, Brushes.Black, 116, J1)
            End If

            ' Each row is set absolutely as J1 + J3·n instead of being incremented. Row n
            ' therefore always sits at 116 + 24n (row 9 at 332, row 24 at 692), whichever sections
            ' are skipped.
            Y5 = J1 + J3 * 1
            .DrawString("1. 原地盤支持力の照査結果", FONTAP, Brushes.Black, LINEX(2), Y5)
            Y5 = J1 + J3 * 2
            .DrawString("・原地盤の許容支持力度   " & "qa ＝ " & PrintLines(354) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
            Y5 = J1 + J3 * 3
            .DrawString("・敷鉄板下面の接地圧  " & "Pmax' ＝ " & PrintLines(351) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
            Y5 = J1 + J3 * 4
            ' Zero in OriginalGroundTable(21) means original-ground bearing passed, and any other value
            ' prints in red.
            If OriginalGroundTable(21) = 0 Then
                .DrawString("・判定　　qa ≧ Pmax' となるので地盤改良等は不要となる。", FONTAP, Brushes.Black, LINEX(4), Y5)
            Else
                .DrawString("・判定　　qa ＜ Pmax' となるので地盤改良等が必要となる。", FONTAP, Brushes.Red, LINEX(4), Y5)
            End If

            Y5 = J1 + J3 * 5
            .DrawString("2. 原地盤の即時沈下量照査結果", FONTAP, Brushes.Black, LINEX(2), Y5)
            Y5 = J1 + J3 * 6
            .DrawString("・原地盤の即時沈下量" & " Se ＝ " & PrintLines(373) & " ｍ", FONTAP, Brushes.Black, LINEX(4), Y5)
            Y5 = J1 + J3 * 7
            ' Sections 2 and 5 both print PrintLines(27) as the allowable settlement, so one value
            ' serves both comparisons.
            .DrawString("・許容即時沈下量   " & " Sea ＝  " & PrintLines(27) & " ｍ", FONTAP, Brushes.Black, LINEX(4), Y5)
            Y5 = J1 + J3 * 8
            ' Zero in OriginalGroundTable(22) means original-ground settlement passed, and any
            ' other value prints in red.
            If OriginalGroundTable(22) = 0 Then
                .DrawString("・判定　　Sea ≧ Se で沈下に対しては安全となる。", FONTAP, Brushes.Black, LINEX(4), Y5)
            Else
                .DrawString("・判定　　Sea ＜ Se で沈下に対しては不安定で地盤改良等が必要となる。", FONTAP, Brushes.Red, LINEX(4), Y5)
            End If

            ' Sections 3 to 5 take fixed rows 9 to 20. For any other ConditionTable(1) value,
            ' including 3, those rows stay blank rather than closing up.
            If ConditionTable(1) = 1 Or ConditionTable(1) = 2 Then
                Y5 = J1 + J3 * 9
                .DrawString("3. 改良地盤支持力の照査結果", FONTAP, Brushes.Black, LINEX(2), Y5)
                Y5 = J1 + J3 * 10
                .DrawString("・改良地盤の許容支持力度  " & "qa ＝ " & PrintLines(404) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
                Y5 = J1 + J3 * 11
                .DrawString("・敷鉄板下面の接地圧   " & "Pmax' ＝  " & PrintLines(401) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
                Y5 = J1 + J3 * 12
                ' Zero in ImprovedGroundTable(21) means improved-ground bearing passed, and any other value
                ' prints in red.
                If ImprovedGroundTable(21) = 0 Then
                    .DrawString("・判定　　qa ≧ Pmax' となるので地盤改良は適当である。", FONTAP, Brushes.Black, LINEX(4), Y5)
                Else
                    .DrawString("・判定　　qa ＜ Pmax' となるので地盤改良を見直す必要がある。", FONTAP, Brushes.Red, LINEX(4), Y5)
                End If


                Y5 = J1 + J3 * 13
                .DrawString("4. 下部地盤支持力の照査結果", FONTAP, Brushes.Black, LINEX(2), Y5)
                Y5 = J1 + J3 * 14
                .DrawString("・下部地盤の許容支持力度    qa  ＝ " & PrintLines(454) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
                Y5 = J1 + J3 * 15
                .DrawString("・下部地盤に作用する接地圧  qdn ＝ " & PrintLines(479) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), Y5)
                Y5 = J1 + J3 * 16
                ' Zero in LowerGroundTable(21) means lower-ground bearing passed, and any other value
                ' prints in red.
                If LowerGroundTable(21) = 0 Then
                    .DrawString("・判定　　qa ≧ qdn となるので地盤改良は適当である。", FONTAP, Brushes.Black, LINEX(4), Y5)
                Else
                    .DrawString("・判定　　qa ＜ qdn となるので地盤改良等を見直す必要がある。", FONTAP, Brushes.Red, LINEX(4), Y5)
                End If
                Y5 = J1 + J3 * 17
                ' The literals 142 and 184 equal LINEX(2) and LINEX(4) as set above, so these rows
                ' align with sections 1 to 4.
                .DrawString("5. 改良地盤の即時沈下量照査結果", FONTAP, Brushes.Black, 142, Y5)

                Y5 = J1 + J3 * 18
                .DrawString("・改良地盤の即時沈下量 " & "Se ＝ " & PrintLines(423) & " ｍ", FONTAP, Brushes.Black, 184, Y5)
                Y5 = J1 + J3 * 19
                .DrawString("・許容即時沈下量      " & "Sea ＝ " & PrintLines(27) & " ｍ", FONTAP, Brushes.Black, 184, Y5)
                Y5 = J1 + J3 * 20
                ' Zero in ImprovedGroundTable(22) means improved-ground settlement passed, and any other
                ' value prints in red.
                If ImprovedGroundTable(22) = 0 Then
                    .DrawString("・判定　　Sea ≧ Se で沈下に対しては安全となる。", FONTAP, Brushes.Black, 184, Y5)
                Else
                    .DrawString("・判定　　Sea ＜ Se で沈下に対しては不安定で地盤改良等が必要となる。", FONTAP, Brushes.Red, 184, Y5)
                End If


            End If

            ' Section 6 takes rows 21 to 24, directly after section 5's row 20. Its two-line
            ' failure text reaches row 25 (Y5+20).
            If ConditionTable(1) = 2 Then

                Y5 = J1 + J3 * 21
                .DrawString("6. パンチング破壊照査結果", FONTAP, Brushes.Black, 142, Y5)

                Y5 = J1 + J3 * 22
                .DrawString("・改良地盤のパンチング支持力度" & " Qap ＝ " & PrintLines(499) & " kN/㎡", FONTAP, Brushes.Black, 184, Y5)
                Y5 = J1 + J3 * 23
                .DrawString("・敷鉄板下面の接地圧        " & " Pmax' ＝ " & PrintLines(490) & " kN/㎡", FONTAP, Brushes.Black, 184, Y5)
                Y5 = J1 + J3 * 24
                ' This is the same LowerGroundTable(50) flag the punching page tests, so the
                ' verdict here matches that page's verdict.
                If LowerGroundTable(50) = 0 Then
                    .DrawString("・判定　　Qap ≧ Pmax' でパンチング破壊に対しては安全となる。", FONTAP, Brushes.Black, 184, Y5)
                Else
                    .DrawString("・判定　　Qap ＜ Pmax' でパンチング破壊に対しては不安定で地盤改良等の変更が", FONTAP, Brushes.Red, 184, Y5)

                    .DrawString("                            　 必要となる。", FONTAP, Brushes.Red, 184, Y5 + 20)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' The handler has no body, so printing PrintDocument23 gives one empty page, because
    ''' HasMorePages keeps its default of False.
    ''' </summary>
    Private Sub PrintDocument23_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument23.PrintPage
    End Sub
    ''' <summary>
    ''' Every tick resets DateTimePickerA to today's date, so a date the user picks is replaced at
    ''' the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DateTimePickerA.Value = Today
    End Sub
    ''' <summary>
    ''' The two Try blocks are separate, so an error from the dialog still lets PageSet and Show
    ''' run. The dialog result is not checked, so they run after OK and Cancel alike.
    ''' </summary>
    Private Sub ButtonFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFA.Click
        Try
            FontDialogA.ShowEffects = True
            FontDialogA.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as ButtonFA, for FontDialogB.
    ''' </summary>
    Private Sub ButtonFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFB.Click
        Try
            FontDialogB.ShowEffects = True
            FontDialogB.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as ButtonFA, for FontDialogC.
    ''' </summary>
    Private Sub ButtonFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFC.Click
        Try
            FontDialogC.ShowEffects = True
            FontDialogC.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The handler has no body, so toggling CheckBoxA changes nothing through this code.
    ''' </summary>
    Private Sub CheckBoxA_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxA.CheckedChanged
    End Sub
    ''' <summary>
    ''' The page number is the leading number of the selected item, for example " 12:..." gives 12
    ''' and "  7:..." gives 7. A result outside the NumericUpDown range throws, and no Try catches it
    ''' here.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' With Option Strict Off, the Object item is converted to a string for Left at run time.
        ' Val skips leading spaces and stops at the first non-digit, such as ":". With no
        ' selection, the item is Nothing, Left gives an empty string and Val gives 0.
        Dim BR As Object
        BR = ListBox1.SelectedItem
        NumericUpDown1.Value = Val(Microsoft.VisualBasic.Left(BR, 4))
        PageSet()
    End Sub
    ''' <summary>
    ''' There is no Handles clause, so nothing in this code connects the method to a button event.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The handler has no body, so PrintDocument24 prints one empty page.
    ''' </summary>
    Private Sub PrintDocument24_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument24.PrintPage
    End Sub
    ''' <summary>
    ''' The handler has no body, so PrintDocument25 prints one empty page.
    ''' </summary>
    Private Sub PrintDocument25_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument25.PrintPage
    End Sub
End Class
