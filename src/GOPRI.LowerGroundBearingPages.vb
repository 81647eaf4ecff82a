' Draws two printed pages of the lower-ground bearing capacity calculation, each from the
' PrintPage handler of its own PrintDocument. Both handlers first increment the shared page
' counter PNO and call the frame, date, page number and footer helpers. They then reset the shared
' LINEX columns and move a vertical cursor Y5 down the page as they draw. Every figure printed
' comes from preformatted strings in PrintLines, so the handlers do no engineering arithmetic and
' only lay out text. The ultimate capacity qu, printed last in the first page's formula block as
' PrintLines(453), is the same string divided by Fs on the second page. The second page also
' prints a verdict line, then sets the plan origin, scale and graphic path before handing off to
' VIEW1 for a schematic diagram.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    '   *****************************
    '   ***  DRAWING3  計算式      ***
    '   *****************************

    Private Sub PrintDocument14_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument14.PrintPage
        ' PNO is incremented before PageNumber runs, so the number printed is this page's own
        ' number.
        PNO = PNO + 1
        ' The frame, date, page number and footer are drawn onto the same Graphics before any body
        ' text, so the body text is drawn over them.
        PrintArea(e.Graphics)                                ' 　外枠描画
        DateTime(e.Graphics)                                 ' 　日付印字
        PageNumber(e.Graphics)                               ' 　ページ数印字
        PageFooter(e.Graphics)                               ' 　脚書き印字

        ' g is only a local alias of e.Graphics. Setting it to Nothing at the end drops that
        ' reference and does not dispose the printer's Graphics object.
        Dim g As Graphics = e.Graphics

        'ラインにインデックス番号付加
        LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184
        ' LINEX is shared state, so both handlers rewrite these columns on every page. Symbols go
        ' at LINEX(5) with stringFormat02, and their descriptions start at LINEX(6), three units
        ' to the right.
        LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312  '05.09.06

        ' The section title is drawn at J1, and Y5 then starts one line pitch lower: 106 + 24 =
        ' 130.
        J1 = 106                             '１行目の印字開始位置(mm)
        J3 = 24                             '行間(mm)
        J4 = J2 + J3   '連続印字用

        X5 = 148

        X6 = 312 'ラインの終点X座標

        ' Str gives non-negative numbers a leading space, so BPNON prints slightly right of x = 20
        ' near the bottom of the page.
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        '項目印刷
        J4 = J1 + J3 * 0
        g.DrawString("2)　下部地盤の支持力度の計算", FONTAP, Brushes.Black, LINEX(1), J1) '0
        '１行進む
        Y5 = J1 + J3 * 1

        ' A ConditionTable(0) of 2 gives アウトリガ; any other value gives クローラ.
        If ConditionTable(0) = 2 Then       '0ﾀｲﾌﾟ-----------
            ANS1 = "アウトリガ"
        Else                   '1ﾀｲﾌﾟ-----------
            ANS1 = "クローラ"
        End If                 '----------------

        g.DrawString("1) 極限支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)  '0

        Y5 = Y5 + 24
        g.DrawString("  極限支持力度の算定は「道路橋示方書・同解説業Ⅳ下部構造偏」に示されている次式に", FONTAP, Brushes.Black, LINEX(3), Y5)
        Y5 = Y5 + 20
        g.DrawString("より求める。", FONTAP, Brushes.Black, LINEX(3), Y5)

        Y5 = Y5 + 20
        ' These strings are never drawn. They are only measured, and their widths LINE1 to LINE4
        ' offset the continuation lines and superscripts so that they line up under the formula
        ' text.
        DAT1 = "qu " : DAT2 = "qu ＝ " : DAT5 = "Sc ＝ (C" '//UPDATE20120207 '1.※ 実数
        DAT6 = "Sc ＝ ( C  )  ＝ ( C / 10 )"
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE3 = g.MeasureString(DAT5, FONTAP).Width
        LINE4 = g.MeasureString(DAT6, FONTAP).Width

        g.DrawString("qu ＝ α・k・C・Nc・Sc・ζc + k・q・Nq・Sq + 1/2・γs・β・Be・Nγ・Sγ ", FONTAP, Brushes.Black, LINEX(4), Y5)  '1.  下部地盤の支持力度の計算

        ' The substituted formula follows the symbol order of the line above. The first term
        ' α·k·C·Nc·Sc·ζc is PrintLines 457, 470, 462, 467, 464 and 478. The second term k·q·Nq·Sq
        ' is 470, 459, 468 and 465. The third term γs·β·Be·Nγ·Sγ is 460, 458, 455, 469 and 466.
        DAT2 = "＝ " & PrintLines(457) & " × " & PrintLines(470) & " × " & PrintLines(462) & " × " & PrintLines(467) & " × " & PrintLines(464) & " × " & PrintLines(478)
        DAT3 = " + " & PrintLines(470) & " × " & PrintLines(459) & " × " & PrintLines(468) & " × " & PrintLines(465)
        DAT4 = " + 1/2 × " & PrintLines(460) & " × " & PrintLines(458) & " × " & PrintLines(455) & " × " & PrintLines(469) & " × " & PrintLines(466)
        ' The first line starts LINE1 (the width of "qu ") right of the formula, so its "＝" sits
        ' under the original "＝". The "+" lines start LINE2 right, past "qu ＝ ".
        g.DrawString(DAT2, FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString(DAT3, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 40)  '1.  下部地盤の支持力度の計算
        g.DrawString(DAT4, FONTAP, Brushes.Black, LINEX(4) + LINE2, Y5 + 60)  '1.  下部地盤の支持力度の計算
        ' This line shows the three term values, and the next shows their total, PrintLines(453).
        ' PrintDocument20 reuses that total as qu.
        g.DrawString("＝ " & PrintLines(485) & " + " & PrintLines(486) & " + " & PrintLines(487), FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 80)  '1.  下部地盤の支持力度の計算
        g.DrawString("＝ " & PrintLines(453) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 100)  '1.  下部地盤の支持力度の計算
        ' 120 covers the formula line plus its five continuation lines at 20 units each.
        Y5 = Y5 + 120
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("Be", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：改良地盤の荷重分散効果を考慮した改良有効幅 ＝ Be", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("Be ＝ " & PrintLines(455) & " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)  '1.  下部地盤の支持力度の計算
        g.DrawString("Le", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：改良地盤の荷重分散効果を考慮した改良有効長 ＝ Le", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)  '1.  下部地盤の支持力度の計算
        g.DrawString("Le ＝ " & PrintLines(456) & " ｍ", FONTAP, Brushes.Black, LINEX(7), Y5 + 80)  '1.  下部地盤の支持力度の計算
        g.DrawString("α,β", FONTAP, Brushes.Black, LINEX(5), Y5 + 100, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：基礎の形状係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 100)  '1.  下部地盤の支持力度の計算
        ' α and β print PrintLines(475) as Be/Le, while the plain ratio two lines below prints
        ' PrintLines(474). For a ratio of 0.5, the printed formulas give α = 1 + 0.3 × 0.5 = 1.15
        ' and β = 1 − 0.4 × 0.5 = 0.80.
        g.DrawString("  α ＝ 1 + 0.3 × Be/Le ＝ 1 + 0.3 × " & PrintLines(475) & " ＝ " & PrintLines(457), FONTAP, Brushes.Black, LINEX(6), Y5 + 120)  '1.  下部地盤の支持力度の計算
        g.DrawString("  β ＝ 1 - 0.4 × Be/Le ＝ 1 - 0.4 × " & PrintLines(475) & " ＝ " & PrintLines(458), FONTAP, Brushes.Black, LINEX(6), Y5 + 140)  '1.  下部地盤の支持力度の計算
        g.DrawString("Be / Le ＝ " & PrintLines(455) & " / " & PrintLines(456) & " ＝ " & PrintLines(474), FONTAP, Brushes.Black, LINEX(7), Y5 + 160)  '1.  下部地盤の支持力度の計算
        g.DrawString("( Be/Le＞1 の場合、Be/Le ＝ 1 とする ) ", FONTAP, Brushes.Black, LINEX(7), Y5 + 180)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 200
        g.DrawString("k", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：根入れ効果に対する割り増し係数", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        ' PrintLines(463) serves as both Df' here and Df further down. For example, Df' = 1.0 and
        ' Be = 2.0 give k = 1 + 0.3 × 0.5 = 1.15.
        g.DrawString("k ＝ 1 + 0.3 × Df'/Be ＝ 1 + 0.3 × " & PrintLines(463) & " / " & PrintLines(455) & " ＝ " & PrintLines(470), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("Df'", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持層又は支持層と同程度良質な地盤の根入れ深さ ＝ " & PrintLines(463) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 60
        g.DrawString("φ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持地盤の内部摩擦角 ＝ " & PrintLines(461) & " 度", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("Ｃ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持地盤の粘着力 ＝ " & PrintLines(462) & " kN/㎡", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 40
        g.DrawString("ｑ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：上載荷重 ＝ γ2 × Df", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        ' For example, γ2 = 18 kN/m3 and Df = 1.0 m give q = 18 kN/㎡.
        g.DrawString("q ＝ γ2 × Df ＝ " & PrintLines(460) & " × " & PrintLines(463) & " ＝ " & PrintLines(459) & " kN/㎡", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("γ2", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：根入れ地盤の単位体積重量 ＝ " & PrintLines(460) & " kN/m3", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)  '1.  下部地盤の支持力度の計算
        g.DrawString("Df", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：上載荷重として考慮する基礎の根入れ深さ ＝ " & PrintLines(463) & " ｍ", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 80
        g.DrawString("Nc,Nq,Nγ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持力係数", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("Nc ＝ " & PrintLines(467), FONTAP, Brushes.Black, LINEX(7), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("Nq ＝ " & PrintLines(468), FONTAP, Brushes.Black, LINEX(7), Y5 + 40)  '1.  下部地盤の支持力度の計算
        g.DrawString("Nγ＝ " & PrintLines(469), FONTAP, Brushes.Black, LINEX(7), Y5 + 60)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 80
        g.DrawString("ζc", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：地盤の違いを考慮する係数 ＝ " & PrintLines(478), FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("支持層が砂地盤又は砂れき地盤の場合は1.00、粘性土地盤の。", FONTAP, Brushes.Black, LINEX(7), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("場合は0.55とする。", FONTAP, Brushes.Black, LINEX(7), Y5 + 40)  '1.  下部地盤の支持力度の計算
        g.DrawString("Sc,Sq,Sγ", FONTAP, Brushes.Black, LINEX(5), Y5 + 60, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持力係数の寸法効果による補正係数", FONTAP, Brushes.Black, LINEX(6), Y5 + 60)  '1.  下部地盤の支持力度の計算
        ' Exponents are drawn separately in FONTNP, 4 units above the baseline. The "*" and λ/ν
        ' sit at LINE3, the width of "Sc ＝ (C", so they follow the bracketed letter.
        g.DrawString("Sc ＝ ( C  )  ＝ ( C / 10 )      ＝ " & PrintLines(464), FONTAP, Brushes.Black, LINEX(7), Y5 + 80)  '1.  下部地盤の支持力度の計算
        g.DrawString("*   λ ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 76)  '1.  下部地盤の支持力度の計算
        ' "-1/3" is placed at LINE4, measured on the Sc line only. The hand-set offsets of 8, 12
        ' and 32 allow for the Sq and Sγ lines being narrower than that string.
        g.DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 8, Y5 + 76)  '1.  下部地盤の支持力度の計算
        g.DrawString("Sq ＝ ( ｑ )  ＝ ( q / 10 )      ＝ " & PrintLines(465), FONTAP, Brushes.Black, LINEX(7), Y5 + 100)  '1.  下部地盤の支持力度の計算
        g.DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 96)  '1.  下部地盤の支持力度の計算
        g.DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 12, Y5 + 96)  '1.  下部地盤の支持力度の計算
        g.DrawString("Sγ＝ ( B  )  ＝ ( Be )     ＝ " & PrintLines(466), FONTAP, Brushes.Black, LINEX(7), Y5 + 120)  '1.  下部地盤の支持力度の計算
        g.DrawString("*   ν  ", FONTNP, Brushes.Black, LINEX(7) + LINE3, Y5 + 116)  '1.  下部地盤の支持力度の計算
        g.DrawString("-1/3  ", FONTNP, Brushes.Black, LINEX(7) + LINE4 - 32, Y5 + 116)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 140
        g.DrawString("λ,ν,μ", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：寸法効果の程度を表す係数でλ＝ν＝μ＝-1/3とする。", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("C ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)  '1.  下部地盤の支持力度の計算
        ' The small "*" is drawn at the same x as "C" and 4 units higher, which marks the symbol
        ' as C*. The q entry below uses the same placement.
        g.DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)  '1.  下部地盤の支持力度の計算
        g.DrawString("：C/Co 但し、1 ≦ C ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("Co ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：Co ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 40
        g.DrawString("q ", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString(" *", FONTNP, Brushes.Black, LINEX(5), Y5 + 16)  '1.  下部地盤の支持力度の計算
        g.DrawString("：q/qo 但し、1 ≦ q ≦ 10とする", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("qo ", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：qo ＝ 10 kN/㎡ とする。", FONTAP, Brushes.Black, LINEX(6), Y5 + 40)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 80
        g = Nothing

    End Sub

    ''' <summary>
    ''' Continues the calculation: qa = qu / Fs, using PrintLines(453) for qu, PrintLines(26) for Fs
    ''' and PrintLines(454) for qa. For example, qu = 300 and Fs = 3 give qa = 100 kN/㎡.
    ''' </summary>
    Private Sub PrintDocument20_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument20.PrintPage

        PNO = PNO + 1
        PrintArea(e.Graphics)                                ' 　外枠描画
        DateTime(e.Graphics)                                 ' 　日付印字
        PageNumber(e.Graphics)                               ' 　ページ数印字
        PageFooter(e.Graphics)                               ' 　脚書き印字

        Dim g As Graphics = e.Graphics

        'ラインにインデックス番号付加
        LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156 : LINEX(4) = 184
        LINEX(5) = 255 : LINEX(6) = 258 : LINEX(7) = 312  '05.09.06

        ' Unlike the first page, Y5 is set directly to 116 rather than derived from J1 and J3.
        J1 = 116                             '１行目の印字開始位置(mm)
        J3 = 24                             '行間(mm)
        J4 = J1 + J3   '連続印字用

        X5 = 148
        Y5 = 116

        X6 = 312 'ラインの終点X座標

        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        '項目印刷
        g.DrawString("2) 許容支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)  '0
        Y5 = Y5 + 24
        ' DAT3 is the longest label in the check block. Its width LINE3 puts the qa and qdn values
        ' in one column to the right of both labels.
        DAT1 = "qu " : DAT2 = "qu ＝ " : DAT3 = "・下部地盤の許容支持力度＝ "
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE3 = g.MeasureString(DAT3, FONTAP).Width
        g.DrawString("qa ＝ 1/Fs・qu ", FONTAP, Brushes.Black, LINEX(4), Y5)  '1.  下部地盤の支持力度の計算
        ' The "＝" lines are offset by LINE1, the width of "qu ". That is narrower than "qa ＝
        ' 1/Fs・qu ", so the lines are indented rather than aligned under any particular character.
        g.DrawString("＝ 1/ " & PrintLines(26) & " × " & PrintLines(453) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("＝ " & PrintLines(454) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 40)  '1.  下部地盤の支持力度の計算
        Y5 = Y5 + 60
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("qa", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：許容支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)  '1.  下部地盤の支持力度の計算
        g.DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)  '1.  下部地盤の支持力度の計算
        g.DrawString("Fs", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)  '1.  下部地盤の支持力度の計算
        g.DrawString("：支持地盤の安全率 ＝ " & PrintLines(26), FONTAP, Brushes.Black, LINEX(6), Y5 + 40)  '1.  下部地盤の支持力度の計算

        ' Section 3 places qa (PrintLines(454)) beside the contact pressure qdn (PrintLines(479)),
        ' so the reader can check the verdict printed below against both values.
        Y5 = Y5 + 60
        g.DrawString("3) 下部地盤支持力の照査について", FONTAP, Brushes.Black, LINEX(2), Y5)
        g.DrawString("   下部地盤の許容支持力度と下部地盤に作用する接地圧を比較して、地盤支持力に対する", FONTAP, Brushes.Black, LINEX(3), Y5 + 20)
        g.DrawString("安定性を照査する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 40)
        g.DrawString("・下部地盤の許容支持力度", FONTAP, Brushes.Black, LINEX(4), Y5 + 60)
        g.DrawString("qa ＝ " & PrintLines(454) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 60)
        g.DrawString("・下部地盤に作用する接地圧", FONTAP, Brushes.Black, LINEX(4), Y5 + 80)
        g.DrawString("qdn ＝ " & PrintLines(479) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 80)
        ' The 112 advance is four 20-unit lines plus a 32-unit gap before the verdict.
        Y5 = Y5 + 112

        ' The verdict is not recomputed from qa and qdn here; it depends only on LowerGroundTable(21).
        ' A value of 0 prints the adequate text in black, and any other value prints the revision
        ' text in red.
        If LowerGroundTable(21) = 0 Then
            g.DrawString("・判定　　qa ≧ qdn となるので地盤改良は適当である。", FONTAP, Brushes.Black, LINEX(4), Y5)
        Else
            g.DrawString("・判定　　qa ＜ qdn となるので地盤改良を見直す必要がある。", FONTAP, Brushes.Red, LINEX(4), Y5)
        End If

        '-----　柱状改良時の仮設構台の模式図の出力を追加　2020/06/22

        PLANX = 150
        ' The diagram origin sits 30 below the verdict line, so the diagram moves down the page
        ' with the preceding text.
        PLANY = Y5 + 30
        ' A ConditionTable(57) greater than 6 captions the diagram as figure 3.3; otherwise it is
        ' captioned as 3.4. The caption sits 260 below PLANY.
        If ConditionTable(57) > 6 Then
            ' stringFormat01 is applied at x = 340 for the caption, whichever figure number is
            ' chosen.
            g.DrawString("図－3.3　模　式　図", FONTAP, Brushes.Black, 340, PLANY + 260, stringFormat01)
        Else
            g.DrawString("図－3.4　模　式　図", FONTAP, Brushes.Black, 340, PLANY + 260, stringFormat01)
        End If
        ' PLANX, PLANY, VIEWSCALE and GRAPPATH are all assigned immediately before VIEW1 is called
        ' with the same Graphics. GRAPPATH is overwritten with GRAPPATH34 each time this page
        ' prints.
        VIEWSCALE = 1
        GRAPPATH = GRAPPATH34
        VIEW1(e.Graphics)
        g = Nothing

    End Sub

End Class
