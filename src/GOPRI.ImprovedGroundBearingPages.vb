' Two PrintPage handlers lay out consecutive report pages on the bearing capacity of improved
' ground. Each handler bumps the shared page counter PNO and draws the common frame, date, page
' number and footer through shared routines. It then writes text in columns fixed by LINEX, moving
' a vertical cursor Y5 down the page. Numbers come already formatted from the PrintLines array by
' index, and the handlers only place them. The first page gives the ultimate bearing formula with
' values filled in. The second divides by the safety factor, prints a verdict from a flag in
' ImprovedGroundTable and draws a schematic through VIEW1.
Option Explicit On
Imports System.Runtime.InteropServices.Marshal
Imports System.Management
Imports System.Drawing.Printing
Imports System.Math
Imports System.Drawing.Drawing2D
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the page for the ultimate bearing capacity qu: the general formula, the same formula
    ''' with each term's value filled in, then a legend that defines every symbol with its value.
    ''' </summary>
    Private Sub PrintDocument11_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument11.PrintPage
        ' PNO is raised before PageNumber runs, so the number printed is this page's own. Because
        ' both handlers share PNO, page numbers follow the order in which the print documents are
        ' printed.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNumber(e.Graphics)
        Call PageFooter(e.Graphics)
        With e.Graphics
            ' The columns are: LINEX(1) for section headings, 2 for subheadings, 3 for body text,
            ' 4 for formulas and the start of the legend, 5 for symbols drawn with stringFormat02,
            ' 6 for the colon and definition, and 7 for indented detail lines.
            LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312
            ' J1 is the top of the text and J3 the line pitch, so the first subheading lands at Y5
            ' = 106 + 24 = 130.
            J1 = 106 : J3 = 24 : J4 = J2 + J3
            X5 = 148
            X6 = 312

            ' BPNON is drawn at a fixed spot near the bottom left, whatever else is on the page.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            J4 = J1 + J3 * 0

            .DrawString("2.　改良地盤の支持力度の計算", FONTAP, Brushes.Black, LINEX(1), J1)
            Y5 = J1 + J3 * 1
            ' ConditionTable(0) = 2 picks the outrigger label; any other value picks the crawler
            ' label.
            If ConditionTable(0) = 2 Then
                ANS1 = "アウトリガ"
            Else
                ANS1 = "クローラ"
            End If
            .DrawString("1) 極限支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)
            .DrawString("  極限支持力度の算定は「道路橋示方書・同解説業Ⅳ下部構造偏」に示されている次式に", FONTAP, Brushes.Black, LINEX(3), Y5 + 24)
            .DrawString("より求める。", FONTAP, Brushes.Black, LINEX(3), Y5 + 44)
            Y5 = Y5 + 64
            DAT1 = "qu "
            DAT2 = "qu ＝ "
            DAT5 = "Sc ＝ (C" : DAT6 = "Sc ＝ ( C  )  ＝ ( C / 10 )"
            ' These widths align the continued formula lines. A line that starts with "＝" is
            ' shifted by the width of "qu ", so its equals sign falls under the one in "qu ＝". A
            ' line that starts with "+" is shifted by the width of "qu ＝ ". LINE3 and LINE4 later
            ' place the exponents.
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE3 = .MeasureString(DAT5, FONTAP).Width
            LINE4 = .MeasureString(DAT6, FONTAP).Width

            .DrawString("qu ＝ α・k・C・Nc・Sc・ζc + k・q・Nq・Sq + 1/2・γs・β・Be・Nγ・Sγ ", FONTAP, Brushes.Black, LINEX(4), Y5)

            ' From the legend, PrintLines(407) is α, 420 is k, 412 is C, 417 is Nc, 414 is Sc and
            ' 426 is ζc. The second term uses 409 (q), 418 (Nq) and 415 (Sq). The third uses 410
            ' (γ2), 408 (β), 405 (B'), 419 (Nγ) and 416 (Sγ). Then 427 to 429 are the three term
            ' values and 403 is qu.
            DAT2 = "＝ " + PrintLines(407) + " × " + PrintLines(420) + " × " + PrintLines(412) + " × " + PrintLines(417) + " × " + PrintLines(414) + " × " + PrintLines(426)
            DAT3 = " + " + PrintLines(420) + " × " + PrintLines(409) + " × " + PrintLines(418) + " × " + PrintLines(415)
            DAT4 = " + 1/2 × " + PrintLines(410) + " × " + PrintLines(408) + " × " + PrintLines(405) + " × " + PrintLines(419) + " × " + PrintLines(416)

            .DrawString(DAT2, FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
            .DrawString(DAT3, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 40)
            .DrawString(DAT4, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 60)
            .DrawString("＝ " + PrintLines(427) + " + " + PrintLines(428) + " + " + PrintLines(429), FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 80)
            .DrawString("＝ " + PrintLines(403) + " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 100)

            ' The legend starts at 130 + 64 + 120 = 314. Each entry then moves Y5 by 20 for each
            ' line it used.
            Y5 = Y5 + 120
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)
            .DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)

            .DrawString("B'", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：敷鉄板の荷重分散効果を考慮した基礎有効幅 ＝ B'", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("B' ＝ " + PrintLines(405) + " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)
            .DrawString("L'", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
            .DrawString("：敷鉄板の荷重分散効果を考慮した基礎有効長 ＝ L'", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            .DrawString("L' ＝ " + PrintLines(406) + " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 80)
            .DrawString("α,β", FONTAP, Brushes.Black, LINEX(5), Y5 + 100, stringFormat02)
            .DrawString("：基礎の形状係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 100)
            ' α and β use PrintLines(425), while the quotient line below shows PrintLines(424).
            ' Both are printed as supplied; no capping of B'/L' is done here.
            .DrawString("  α ＝ 1 + 0.3 × B'/L' ＝ 1 + 0.3 × " + PrintLines(425) + " ＝ " + PrintLines(407), FONTAP, Brushes.Black, LINEX(6), Y5 + 120)
            .DrawString("  β ＝ 1 - 0.4 × B'/L' ＝ 1 - 0.4 × " + PrintLines(425) + " ＝ " + PrintLines(408), FONTAP, Brushes.Black, LINEX(6), Y5 + 140)
            .DrawString("B' / L' ＝ " + PrintLines(405) + " / " + PrintLines(406) + " ＝ " + PrintLines(424), FONTAP, Brushes.Black, LINEX(7), Y5 + 160)
            .DrawString("( B'/L'＞1 の場合、B'/L' ＝ 1 とする ) ", FONTAP, Brushes.Black, LINEX(7), Y5 + 180)
            Y5 = Y5 + 200

            .DrawString("k", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：根入れ効果に対する割り増し係数", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("k ＝ 1 + 0.3 × Df'/Be ＝ 1 + 0.3 × " + PrintLines(413) + " / " + PrintLines(405) + " ＝ " + PrintLines(420), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("Df'", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：支持層又は支持層と同程度良質な地盤の根入れ深さ ＝ " + PrintLines(413) + " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            Y5 = Y5 + 60


            .DrawString("φ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：支持地盤の内部摩擦角 ＝ " + PrintLines(411) + " 度", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Ｃ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：支持地盤の粘着力 ＝ " + PrintLines(412) + " kN/㎡", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            Y5 = Y5 + 40


            .DrawString("ｑ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：上載荷重 ＝ γ2 × Df", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("q ＝ γ2 × Df ＝ " + PrintLines(410) + " × " + PrintLines(413) + " ＝ " + PrintLines(409) + " kN/㎡", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("γ2", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：根入れ地盤の単位体積重量 ＝ " + PrintLines(410) + " kN/m3", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)

            .DrawString("Df", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
            .DrawString("：上載荷重として考慮する基礎の根入れ深さ ＝ " + PrintLines(413) + " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            Y5 = Y5 + 80

            .DrawString("Nc,Nq,Nγ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：支持力係数", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Nc ＝ " + PrintLines(417), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("Nq ＝ " + PrintLines(418), FONTAP, Brushes.Black, LINEX(7), Y5 + 40)
            .DrawString("Nγ＝ " + PrintLines(419), FONTAP, Brushes.Black, LINEX(7), Y5 + 60)
            Y5 = Y5 + 80


            .DrawString("ζc", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：地盤の違いを考慮する係数 ＝ " + PrintLines(426), FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("支持層が砂地盤又は砂れき地盤の場合は1.00、粘性土地盤の。", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("場合は0.55とする。", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)

            .DrawString("Sc,Sq,Sγ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)
            .DrawString("：支持力係数の寸法効果による補正係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            ' Each Sc, Sq and Sγ line is drawn in full first. Its exponent pieces are then
            ' overlaid in the smaller FONTNP, 4 units higher. The "*" sits after the width of "Sc
            ' ＝ (C". The "-1/3" sits at the width of the Sc template minus a hand-set shift of 8,
            ' 12 or 32, because the Sq and Sγ lines are narrower than that template. Changing any
            ' of this text means retuning these shifts.
            .DrawString("Sc ＝ ( C  )  ＝ ( C / 10 )      ＝ " + PrintLines(414), FONTAP, Brushes.Black, LINEX(7), Y5 + 80)
            .DrawString("*   λ ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 76)
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 8, Y5 + 76)
            .DrawString("Sq ＝ ( ｑ )  ＝ ( q / 10 )      ＝ " + PrintLines(415), FONTAP, Brushes.Black, LINEX(7), Y5 + 100)
            .DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 96)
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 12, Y5 + 96)
            .DrawString("Sγ＝ ( B  )  ＝ ( Be )     ＝ " + PrintLines(416), FONTAP, Brushes.Black, LINEX(7), Y5 + 120)
            .DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 116)
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 32, Y5 + 116)
            Y5 = Y5 + 140


            .DrawString("λ,ν,μ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：寸法効果の程度を表す係数でλ＝ν＝μ＝-1/3とする。", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("C ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            ' The small raised "*" next to C marks the reduced value C*, using the same overlay as
            ' the exponents.
            .DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)
            .DrawString("：C/Co 但し、1 ≦ C ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("Co ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：Co ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            ' Y5 moves only 40 here, and the q* block reuses the +20 and +40 offsets, so its rows
            ' follow straight under the Co row.
            Y5 = Y5 + 40

            .DrawString("q ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)
            .DrawString("：q/qo 但し、1 ≦ q ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("qo ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：qo ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)

            Y5 = Y5 + 80

        End With
    End Sub
    ''' <summary>
    ''' Prints the next page: the allowable bearing capacity qa = qu / Fs, the check of qa against
    ''' the contact pressure under the steel plates, a list of further checks, and a schematic
    ''' drawing.
    ''' </summary>
    Private Sub PrintDocument12_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument12.PrintPage
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNumber(e.Graphics)
        Call PageFooter(e.Graphics)
        With e.Graphics
            LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312
            ' Unlike the first page, Y5 starts straight at 116. It reaches 140 for the formula,
            ' 200 for the legend, 260 for section 3 and 372 for the verdict.
            J1 = 116 : J3 = 24 : J4 = J1 + J3
            X5 = 148 : Y5 = 116
            X6 = 312
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("2) 許容支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)
            Y5 = Y5 + 24
            DAT1 = "qu "
            DAT2 = "qu ＝ "
            ' LINE3 is the width of the longer label plus "＝ ". Both values at the +60 and +80
            ' rows start there, so they form one column.
            DAT3 = "・改良地盤の許容支持力度＝ "
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE3 = .MeasureString(DAT3, FONTAP).Width

            .DrawString("qa ＝ 1/Fs・qu ", FONTAP, Brushes.Black, LINEX(4), Y5)

            ' PrintLines(26) is the safety factor Fs, 403 is qu and 404 is qa, the same entries
            ' the first page uses for qu.
            .DrawString("＝ 1/ " + PrintLines(26) + " × " + PrintLines(403) + " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
            .DrawString("＝ " + PrintLines(404) + " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 40)
            Y5 = Y5 + 60
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)
            .DrawString("qa", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
            .DrawString("：許容支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)

            .DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
            .DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)

            .DrawString("Fs", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
            .DrawString("：支持地盤の安全率 ＝ " + PrintLines(26), FONTAP, Brushes.Black, LINEX(6), Y5 + 40)

            Y5 = Y5 + 60

            .DrawString("3. 改良地盤支持力の照査について", FONTAP, Brushes.Black, LINEX(2), Y5)
            .DrawString("   改良地盤の許容支持力度と敷鉄板下面に作用する荷重を比較して、地盤支持力に対する", FONTAP, Brushes.Black, LINEX(3), Y5 + 20)

            .DrawString("安定性を照査する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 40)
            .DrawString("・改良地盤の許容支持力度", FONTAP, Brushes.Black, LINEX(4), Y5 + 60)
            .DrawString("qa ＝ " + PrintLines(404) + " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 60)
            .DrawString("・敷鉄板下面の接地圧", FONTAP, Brushes.Black, LINEX(4), Y5 + 80)
            .DrawString("Pmax' ＝ " + PrintLines(401) + " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 80)
            Y5 = Y5 + 112

            ' The comparison is not made here. ImprovedGroundTable(21) = 0 prints the "adequate"
            ' verdict in black, and any other value prints the "review needed" verdict in red.
            If ImprovedGroundTable(21) = 0 Then
                .DrawString("・判定　　qa ≧ Pmax' となるので地盤改良は適当である。", FONTAP, Brushes.Black, LINEX(4), Y5)
            Else
                .DrawString("・判定　　qa ＜ Pmax' となるので地盤改良を見直す必要がある。", FONTAP, Brushes.Red, LINEX(4), Y5)
            End If



            ' PLANY marks the top of the schematic area (392 when the cursor traces as above). Y5
            ' then jumps 300 to leave room for it, putting section 4 at 672.
            PLANY = Y5 + 20

            Y5 = Y5 + 300

            .DrawString("4.　その他の検討", FONTAP, Brushes.Black, LINEX(1), Y5)
            .DrawString("改良地盤の支持力の照査以外に下記の項目の照査を行う。", FONTAP, Brushes.Black, LINEX(2), Y5 + 32)

            .DrawString("　① 改良地盤下の下部地盤の支持力について照査する", FONTAP, Brushes.Black, LINEX(2), Y5 + 64)
            .DrawString("　② 即時沈下について照査する", FONTAP, Brushes.Black, LINEX(2), Y5 + 96)
            ' The punching check is listed only when ConditionTable(1) is 2.
            If ConditionTable(1) = 2 Then
                .DrawString("　③ パンチング破壊について照査する", FONTAP, Brushes.Black, LINEX(2), Y5 + 128)
            End If
            Y5 = Y5 + 40

            ' The figure caption is placed from PLANY, not from Y5, so it stays tied to the
            ' drawing whatever Y5 has become.
            .DrawString("図－3.2　模　式　図", FONTAP, Brushes.Black, 340, PLANY + 220, stringFormat01)

            ' VIEW1 takes its position, scale and path from these fields rather than from
            ' arguments, so they must be set just before the call.
            PLANX = 150
            VIEWSCALE = 1
            GRAPPATH = GRAPPATH34
            Call VIEW1(e.Graphics)



        End With
    End Sub

End Class
