' Prints two pages of a ground-bearing report on the original ground. One page shows the
' impact-adjusted contact pressure spread over the steel plate's effective area, plus a schematic
' diagram. The other shows the ultimate bearing-capacity formula with each coefficient
' substituted. Neither handler computes anything: every figure is a preformatted string read from
' PrintLines at fixed indexes, and ConditionTable(0) chooses the wording and the diagram. Both
' handlers write to shared form fields (PNO, LINEX, J1, J3, J4, Y5, LINE1–LINE14, ANS1,
' DAT1–DAT6). Each therefore reassigns the fields it needs before drawing, and their values
' persist between pages.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument5_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument5.PrintPage
        ' The page counter advances once per PrintPage event, before the shared header, footer and
        ' page-number helpers draw on the same Graphics.
        PNO = PNO + 1
        PrintArea((e.Graphics))
        DateTime((e.Graphics))
        PageNumber((e.Graphics))
        PageFooter((e.Graphics)) '上記印刷後、フットスタンプ作成
        With e.Graphics
            ' LINEX holds the page's column x-positions: section titles at 1, formula start at 4,
            ' the symbol column (drawn with StringFormat02) at 5, and the description column at 6;
            ' PrintDocument6 repeats the same values.
            LINEX(1) = 120
            LINEX(2) = 142
            LINEX(3) = 156
            LINEX(4) = 184
            LINEX(5) = 255
            LINEX(6) = 258
            LINEX(7) = 312
            '2011-04-08 下段追記
            J1 = 124
            J2 = 32
            J3 = 24
            J4 = J1 + J3
            X5 = 188
            Y5 = 196
            X6 = 312
            ' BPNON is printed near the bottom-left corner at (20, 1100), apart from the header
            ' and footer helpers.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            '2011-04-08 下段追記
            .DrawString("§2.　原地盤の照査", FONTAP, Brushes.Black, 110, 110)
            J4 = J1 + J3 * 1
            .DrawString("1.　敷鉄板を考慮した接地圧の計算", FONTAP, Brushes.Black, LINEX(1), J4)
            Y5 = J1 + J3 * 2
            ' A condition value of 2 labels the text as outrigger float; every other value labels
            ' it as crawler.
            If ConditionTable(0) = 2 Then
                ANS1 = "アウトリガフロート"
            Else
                ANS1 = "クローラ"
            End If
            .DrawString("衝撃を考慮した" & ANS1 & "の最大接地圧", FONTAP, Brushes.Black, LINEX(1) + 10, Y5)
            Y5 = J1 + J3 * 3
            DAT1 = "Pmax "
            DAT2 = "Pmax ＝ " & PrintLines(350) & " kN/㎡"
            DAT3 = "：" & ANS1 & "の最大接地圧     "
            ' The width of "Pmax " becomes the indent for the continuation lines, so each "＝"
            ' lines up just after the symbol on the first line.
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE3 = .MeasureString(DAT3, FONTAP).Width
            LINE4 = .MeasureString(DAT2, FONTAP).Width
            ' The formula is printed symbolically, then with PrintLines(12) as i and
            ' PrintLines(11) as P, then as the result PrintLines(350); for i "0.30" and P "100.0"
            ' the second row reads "＝ ( 1 + 0.30 ) × 100.0".
            .DrawString("Pmax ＝ ( 1 + i ) × P ", FONTAP, Brushes.Black, LINEX(4), Y5)
            .DrawString("＝ ( 1 + " & PrintLines(12) & " ) × " & PrintLines(11), FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
            .DrawString("＝ " & PrintLines(350) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 40)
            Y5 = Y5 + 60
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, StringFormat02)
            .DrawString("Pmax", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：衝撃を考慮した" & ANS1 & "接地圧（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("ｉ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            .DrawString("：衝撃係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            ' LINE3, the width of the padded P-max description, offsets the "i ＝" value so it sits
            ' to the right of the description on the same row.
            .DrawString("　i ＝ " & PrintLines(12), FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 20, StringFormat03)
            .DrawString("P ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：" & ANS1 & "の最大接地圧", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("　P ＝ " & PrintLines(11) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6) + LINE3, Y5 + 40, StringFormat03)
            Y5 = Y5 + 68
            .DrawString("敷鉄板下面の最大接地圧は敷鉄板の有効面積に分布するものとして求める", FONTAP, Brushes.Black, LINEX(1) + 24, Y5)
            Y5 = Y5 + 20
            DAT1 = "Pmax' ＝  "
            DAT2 = "  Pmax × Ｂ × Ｌ"
            DAT5 = " " & PrintLines(350) & " × " & PrintLines(9) & " × " & PrintLines(10)
            DAT6 = PrintLines(355) & " × " & PrintLines(356)
            ' These widths build a fraction: the symbolic numerator's width (LINE2) sets the first
            ' bar, and the numeric numerator's width (LINE5) sets the second bar.
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE5 = .MeasureString(DAT5, FONTAP).Width
            LINE3 = .MeasureString("： 敷鉄板下面の接地圧（kN /㎡）    ", FONTAP).Width
            LINE14 = .MeasureString("Pmax ", FONTAP).Width
            ' The numerator and denominator x-values are the midpoint of the measured numerator.
            ' With LINEX(4) = 184, LINE1 = 60 and LINE2 = 100, both are placed about x = 294 and
            ' the bar runs from 246 to 346 at Y5 + 18, between the two rows.
            .DrawString("   Pmax × B × L ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5, stringFormat01)
            ' The "Pmax' ＝" label drops 10 px, so it sits level with the fraction bar instead of
            ' the numerator.
            .DrawString("Pmax' ＝　 ", FONTAP, Brushes.Black, LINEX(4), Y5 + 10)
            .DrawString("   B' × L' ", FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE2 / 2, Y5 + 20, stringFormat01)
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE2 + 2, Y5 + 18)
            Y5 = Y5 + 40
            ' The substituted numerator is PrintLines(350) × B (9) × L (10), and the denominator
            ' is B' (355) × L' (356); the result is PrintLines(351).
            .DrawString(DAT5, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5, stringFormat01)
            .DrawString("＝ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 10)
            .DrawString(DAT6, FONTAP, Brushes.Black, LINEX(4) + LINE1 + LINE5 / 2, Y5 + 20, stringFormat01)
            .DrawString("＝ " & PrintLines(351) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE14, Y5 + 40)
            ' This bar is sized by LINE5 rather than LINE2 because the numeric numerator is
            ' usually wider than the symbolic one.
            .DrawLine(Pens.Black, LINEX(4) + LINE1 + 2, Y5 + 18, LINEX(4) + LINE1 + LINE5 + 2, Y5 + 18)
            Y5 = Y5 + 60
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, StringFormat02)
            .DrawString("Pmax'", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：敷鉄板下面の接地圧（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("B  ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            .DrawString("：" & ANS1 & "の短辺長　B ＝ " & PrintLines(9) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("L  ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：" & ANS1 & "の長辺長  L ＝ " & PrintLines(10) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("B' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, StringFormat02)
            .DrawString("：敷鉄板の有効幅  B'＝ " & PrintLines(355) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            .DrawString("L' ", FONTAP, Brushes.Black, LINEX(5), Y5 + 80, StringFormat02)
            .DrawString("：敷鉄板の有効長  L'＝ " & PrintLines(356) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 80)
            Y5 = Y5 + 100
            ' PLANY puts the diagram 20 px below the last legend row; its caption is printed 320
            ' px further down, centred on x = 400.
            PLANX = 150
            PLANY = Y5 + 20
            .DrawString("図－2.1　模　式　図", FONTAP, Brushes.Black, 400, PLANY + 320, stringFormat01)
            ' Values 1 and 3 share GRAPPATH4, 2 uses GRAPPATH13, and any other value uses
            ' GRAPPATH36; the scale is 0.6 in every branch. These shared fields are set before
            ' VIEW1 runs, because VIEW1 is passed only the Graphics.
            If ConditionTable(0) = 1 Then
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH4
            ElseIf ConditionTable(0) = 2 Then
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH13
            ElseIf ConditionTable(0) = 3 Then
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH4
            Else
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH36
            End If
            VIEW1((e.Graphics)) 'アウトリガロッドイメージ↑に印刷後処理
        End With
    End Sub
    Private Sub PrintDocument6_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument6.PrintPage
        PNO = PNO + 1
        PrintArea((e.Graphics))
        DateTime((e.Graphics))
        PageNumber((e.Graphics))
        PageFooter((e.Graphics))
        With e.Graphics
            LINEX(1) = 120
            LINEX(2) = 142
            LINEX(3) = 156
            LINEX(4) = 184
            LINEX(5) = 255
            LINEX(6) = 258
            LINEX(7) = 312
            ' This page starts higher (106) than the previous one (124) and prints its section
            ' title directly at J1.
            J1 = 106
            J3 = 24
            J4 = J2 + J3
            X5 = 148
            X6 = 312
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            J4 = J1 + J3 * 0
            .DrawString("2.　原地盤の支持力度の計算", FONTAP, Brushes.Black, LINEX(1), J1)
            Y5 = J1 + J3 * 1
            If ConditionTable(0) = 2 Then
                ANS1 = "アウトリガフロート"
            Else
                ANS1 = "クローラ"
            End If
            .DrawString("1) 極限支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)
            .DrawString("  極限支持力度の算定は「道路橋示方書・同解説業Ⅳ下部構造偏」に示されている次式に", FONTAP, Brushes.Black, LINEX(3), Y5 + 24)
            .DrawString("より求める。", FONTAP, Brushes.Black, LINEX(3), Y5 + 44)
            Y5 = Y5 + 64
            ' LINE1 is the width of "qu ", used for the "＝" rows. LINE2 is the width of "qu ＝ ",
            ' used for the "+" rows so the added terms start after the equals sign. LINE3 and
            ' LINE4 position the small exponents on the Sc, Sq and Sγ rows.
            DAT1 = "qu "
            DAT2 = "qu ＝ "
            DAT5 = "Sc ＝ (C"
            DAT6 = "Sc ＝ ( C  )  ＝ ( C / 10 )"
            LINE1 = .MeasureString(DAT1, FONTAP).Width
            LINE2 = .MeasureString(DAT2, FONTAP).Width
            LINE3 = .MeasureString(DAT5, FONTAP).Width
            LINE4 = .MeasureString(DAT6, FONTAP).Width
            .DrawString("qu ＝ α・k・C・Nc・Sc・ζc + k・q・Nq・Sq + 1/2・γs・β・Be・Nγ・Sγ ", FONTAP, Brushes.Black, LINEX(4), Y5)
            ' The three terms substitute α (357), k (370), C (362), Nc (367), Sc (364) and ζc
            ' (376); then k, q (359), Nq (368) and Sq (365); then γ2 (360), β (358), B' (355), Nγ
            ' (369) and Sγ (366). Their subtotals are 377, 378 and 379, and the total is 353.
            DAT2 = "＝ " & PrintLines(357) & " × " & PrintLines(370) & " × " & PrintLines(362) & " × " & PrintLines(367) & " × " & PrintLines(364) & " × " & PrintLines(376)
            DAT3 = " + " & PrintLines(370) & " × " & PrintLines(359) & " × " & PrintLines(368) & " × " & PrintLines(365)
            DAT4 = " + 1/2 × " & PrintLines(360) & " × " & PrintLines(358) & " × " & PrintLines(355) & " × " & PrintLines(369) & " × " & PrintLines(366)
            .DrawString(DAT2, FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
            .DrawString(DAT3, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 40)
            .DrawString(DAT4, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 60)
            .DrawString("＝ " & PrintLines(377) & " + " & PrintLines(378) & " + " & PrintLines(379), FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 80)
            .DrawString("＝ " & PrintLines(353) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 100)
            Y5 = Y5 + 120
            .DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)
            .DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("B'", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            .DrawString("：敷鉄板の荷重分散効果を考慮した基礎有効幅 ＝ B'", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("B' ＝ " & PrintLines(355) & " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)
            .DrawString("L'", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, StringFormat02)
            .DrawString("：基礎の奥行 ＝ L'", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            .DrawString("L' ＝ " & PrintLines(356) & " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 80)
            .DrawString("α,β", FONTAP, Brushes.Black, LINEX(5), Y5 + 100, StringFormat02)
            .DrawString("：基礎の形状係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 100)
            ' α and β substitute PrintLines(375), while the ratio row prints PrintLines(374)
            ' beside the note that a ratio above 1 is taken as 1. For a ratio of 0.5, α = 1 + 0.15
            ' = 1.15 and β = 1 − 0.2 = 0.80.
            .DrawString("  α ＝ 1 + 0.3 × B'/L' ＝ 1 + 0.3 × " & PrintLines(375) & " ＝ " & PrintLines(357), FONTAP, Brushes.Black, LINEX(6), Y5 + 120)
            .DrawString("  β ＝ 1 - 0.4 × B'/L' ＝ 1 - 0.4 × " & PrintLines(375) & " ＝ " & PrintLines(358), FONTAP, Brushes.Black, LINEX(6), Y5 + 140)
            .DrawString("B' / L' ＝ " & PrintLines(355) & " / " & PrintLines(356) & " ＝ " & PrintLines(374), FONTAP, Brushes.Black, LINEX(7), Y5 + 160)
            .DrawString("( B'/L'＞1 の場合、B'/L' ＝ 1 とする ) ", FONTAP, Brushes.Black, LINEX(7), Y5 + 180)
            Y5 = Y5 + 200
            .DrawString("k", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：根入れ効果に対する割り増し係数", FONTAP, Brushes.Black, LINEX(6), Y5)
            ' For example, Df' = 0.5 m and B' = 2.0 m give k = 1 + 0.3 × 0.25 = 1.075.
            .DrawString("k ＝ 1 + 0.3 × Df'/Be ＝ 1 + 0.3 × " & PrintLines(363) & " / " & PrintLines(355) & " ＝ " & PrintLines(370), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("Df'", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：支持層又は支持層と同程度良質な地盤の根入れ深さ ＝ " & PrintLines(363) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            Y5 = Y5 + 60
            .DrawString("φ", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：支持地盤の内部摩擦角 ＝ " & PrintLines(361) & " 度", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Ｃ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            .DrawString("：支持地盤の粘着力 ＝ " & PrintLines(362) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            Y5 = Y5 + 40
            .DrawString("ｑ", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：上載荷重 ＝ γ2 × Df", FONTAP, Brushes.Black, LINEX(6), Y5)
            ' For example, γ2 = 18 kN/m3 and Df = 0.5 m give q = 18 × 0.5 = 9.0 kN/㎡; the same
            ' PrintLines(363) serves as both Df and Df'.
            .DrawString("q ＝ γ2 × Df ＝ " & PrintLines(360) & " × " & PrintLines(363) & " ＝ " & PrintLines(359) & " kN/㎡", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("γ2", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：根入れ地盤の単位体積重量 ＝ " & PrintLines(360) & " kN/m3", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            .DrawString("Df", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, StringFormat02)
            .DrawString("：上載荷重として考慮する基礎の根入れ深さ ＝ " & PrintLines(363) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            Y5 = Y5 + 80
            .DrawString("Nc,Nq,Nγ", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：支持力係数", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("Nc ＝ " & PrintLines(367), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("Nq ＝ " & PrintLines(368), FONTAP, Brushes.Black, LINEX(7), Y5 + 40)
            .DrawString("Nγ＝ " & PrintLines(369), FONTAP, Brushes.Black, LINEX(7), Y5 + 60)
            Y5 = Y5 + 80
            .DrawString("ζc", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：地盤の違いを考慮する係数 ＝ " & PrintLines(376), FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("支持層が砂地盤又は砂れき地盤の場合は1.00、粘性土地盤の。", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)
            .DrawString("場合は0.55とする。", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)
            .DrawString("Sc,Sq,Sγ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, StringFormat02)
            .DrawString("：支持力係数の寸法効果による補正係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)
            ' Each correction row is printed in the normal font, then the asterisk, exponent
            ' symbol and -1/3 are overlaid in the smaller FONTNP 4 px higher to act as
            ' superscripts.
            .DrawString("Sc ＝ ( C  )  ＝ ( C / 10 )      ＝ " & PrintLines(364), FONTAP, Brushes.Black, LINEX(7), Y5 + 80)
            .DrawString("*   λ ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 76)
            ' The exponent offsets (−8, −12 and −32 from LINE4) are tuned by hand, since only the
            ' Sc text was measured and the Sq and Sγ rows differ in width.
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 8, Y5 + 76)
            .DrawString("Sq ＝ ( ｑ )  ＝ ( q / 10 )      ＝ " & PrintLines(365), FONTAP, Brushes.Black, LINEX(7), Y5 + 100)
            .DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 96)
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 12, Y5 + 96)
            .DrawString("Sγ＝ ( B  )  ＝ ( Be )     ＝ " & PrintLines(366), FONTAP, Brushes.Black, LINEX(7), Y5 + 120)
            .DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 116)
            .DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 32, Y5 + 116)
            Y5 = Y5 + 140
            .DrawString("λ,ν,μ", FONTAP, Brushes.Black, LINEX(5), Y5, StringFormat02)
            .DrawString("：寸法効果の程度を表す係数でλ＝ν＝μ＝-1/3とする。", FONTAP, Brushes.Black, LINEX(6), Y5)
            .DrawString("C ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            ' The asterisk drawn 4 px above the symbol column marks the normalised C* and q*,
            ' which the text limits to the range 1 to 10.
            .DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)
            .DrawString("：C/Co 但し、1 ≦ C ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("Co ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：Co ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            ' Y5 advances only 40 here because the q rows below reuse the +20 and +40 offsets,
            ' placing them directly under the Co rows.
            Y5 = Y5 + 40
            .DrawString("q ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, StringFormat02)
            .DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)
            .DrawString("：q/qo 但し、1 ≦ q ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
            .DrawString("qo ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, StringFormat02)
            .DrawString("：qo ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
            Y5 = Y5 + 80
        End With
    End Sub
End Class
