' Two print-page handlers draw consecutive report pages for an original-ground check: the first
' covers allowable bearing capacity and its verdict, the second the immediate-settlement formula.
' Each handler increments PNO, draws the frame, date, page number and footer, then resets the
' class-level layout fields (LINEX, J1, J3, J4, X5, Y5, X6) before placing text. Every figure
' printed comes from strings already prepared in PrintLines, and the verdict comes from
' OriginalGroundTable(21), so both must be filled before printing starts. Diagrams are drawn by
' VIEW1, which is called after PLANX, PLANY, VIEWSCALE and GRAPPATH are set for it.
Partial Public Class GOPRI
#Region "１）　許容支持力度の検討を追加"

    ''' <summary>
    ''' Draws the bearing-capacity page. PNO is increased once per call, so every page this handler
    ''' prints adds one to it.
    ''' </summary>
    Private Sub PrintDocument7_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument7.PrintPage
        Dim g As Graphics
        PNO += 1

        '帳票の外枠と見出し
        PrintArea(e.Graphics)

        DateTime(e.Graphics)
        '出力年月日
        PageNumber(e.Graphics)
        '頁番号
        PageFooter(e.Graphics)

        '頁フッター
        g = e.Graphics

        ' Both handlers write these LINEX columns, so each page sets them again instead of relying
        ' on values left by the previous page.
        LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156
        LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258
        LINEX(7) = 312

        J1 = 116 : J3 = 24 : J4 = J1 + J3
        X5 = 148 : Y5 = 116
        X6 = 312

        ' BPNON is drawn at a fixed position near the bottom left, outside the flowing Y5 layout.
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        g.DrawString("2) 許容支持力度の算定", FONTAP, Brushes.Black, LINEX(2), Y5)
        Y5 += 24
        DAT1 = "qu " : DAT2 = "qu ＝ " : DAT3 = "・原地盤の許容支持力度＝ "
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE3 = g.MeasureString(DAT3, FONTAP).Width

        g.DrawString("qa ＝ 1/Fs・qu ", FONTAP, Brushes.Black, LINEX(4), Y5)
        ' No arithmetic happens here: Fs, qu and qa are the preformatted strings PrintLines(26),
        ' (353) and (354), so they must already agree with each other.
        g.DrawString("＝ 1/ " & PrintLines(26) & " × " & PrintLines(353) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 20)
        g.DrawString("＝ " & PrintLines(354) & " kN/㎡ ", FONTAP, Brushes.Black, LINEX(4) + LINE1, Y5 + 40)

        Y5 = Y5 + 60
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5)
        ' Each symbol is drawn at LINEX(5)=255 with stringFormat02, and its description starts at
        ' LINEX(6)=258.
        g.DrawString("qa", FONTAP, Brushes.Black, LINEX(5), Y5, stringFormat02)
        g.DrawString("：許容支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5)
        g.DrawString("qu", FONTAP, Brushes.Black, LINEX(5), Y5 + 20, stringFormat02)
        g.DrawString("：極限支持力度（kN/㎡）", FONTAP, Brushes.Black, LINEX(6), Y5 + 20)
        g.DrawString("Fs", FONTAP, Brushes.Black, LINEX(5), Y5 + 40, stringFormat02)
        g.DrawString("：支持地盤の安全率 ＝ " & PrintLines(26), FONTAP, Brushes.Black, LINEX(6), Y5 + 40)
        Y5 = Y5 + 60

        g.DrawString("3. 原地盤支持力の照査について", FONTAP, Brushes.Black, LINEX(2), Y5)
        g.DrawString("   原地盤の許容支持力度と敷鉄板下面に作用する荷重を比較して、地盤支持力に対する", FONTAP, Brushes.Black, LINEX(3), Y5 + 20)
        g.DrawString("安定性を照査する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 40)
        g.DrawString("・原地盤の許容支持力度", FONTAP, Brushes.Black, LINEX(4), Y5 + 60)
        g.DrawString("qa ＝ " & PrintLines(354) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 60)
        g.DrawString("・敷鉄板下面の接地圧", FONTAP, Brushes.Black, LINEX(4), Y5 + 80)
        g.DrawString("Pmax' ＝ " & PrintLines(351) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4) + LINE3, Y5 + 80)

        Y5 = Y5 + 112
        ' The verdict text and its colour follow the OriginalGroundTable(21) flag, not a comparison of the
        ' printed qa and Pmax' strings, so the flag and PrintLines(354)/(351) must be set
        ' together.
        If OriginalGroundTable(21) = 0 Then
            g.DrawString("・判定　　qa ≧ Pmax' となるので地盤改良等は不要となる。", FONTAP, Brushes.Black, LINEX(4), Y5)
        Else
            g.DrawString("・判定　　qa ＜ Pmax' となるので地盤改良等が必要となる。", FONTAP, Brushes.Red, LINEX(4), Y5)
        End If
        ' PLANY is taken just below the verdict, before the jump of 280 reserves space for the
        ' diagram. Tracing from Y5=116 gives 140, 200, 260 and then 372 at the verdict, so
        ' PLANY=392, the caption sits at 612 and section 4 starts at 652.
        PLANY = Y5 + 20

        Y5 = Y5 + 280

        g.DrawString("4.　その他の検討", FONTAP, Brushes.Black, LINEX(1), Y5)
        Y5 = Y5 + 24
        g.DrawString("原地盤の支持力の照査以外に下記の項目の照査を行う。", FONTAP, Brushes.Black, LINEX(2), Y5)
        Y5 = Y5 + 24
        g.DrawString("①　即時沈下について照査する", FONTAP, Brushes.Black, LINEX(2), Y5)
        Y5 = Y5 + 60

        g.DrawString("図－2.2　模　式　図", FONTAP, Brushes.Black, 340, PLANY + 220, stringFormat01)
        ' VIEW1 reads PLANX, PLANY, VIEWSCALE and GRAPPATH as they are at the moment of the call,
        ' so all four are assigned first.
        PLANX = 150
        VIEWSCALE = 1.0
        GRAPPATH = GRAPPATH34
        VIEW1(e.Graphics)

        ' Only the local reference is cleared; the Graphics object still belongs to e.
        g = Nothing

    End Sub

#End Region

#Region "１）　許容支持力度の検討を追加"
    ''' <summary>
    ''' Draws the settlement page: a stacked-fraction formula positioned with measured text widths,
    ''' the symbol definitions, the B, L, l, d and q lines, and two diagrams.
    ''' </summary>
    Private Sub PrintDocument8_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument8.PrintPage
        Dim g As Graphics
        PNO += 1

        '帳票の外枠と見出し
        PrintArea(e.Graphics)

        DateTime(e.Graphics)
        '出力年月日
        PageNumber(e.Graphics)
        '頁番号
        PageFooter(e.Graphics)

        '頁フッター
        g = e.Graphics

        LINEX(1) = 120 : LINEX(2) = 142 : LINEX(3) = 156
        LINEX(4) = 184 : LINEX(5) = 255 : LINEX(6) = 258
        LINEX(7) = 312 : LINEX(8) = 384

        J1 = 116 : J3 = 24 : J4 = J1 + J3
        X5 = 148
        X6 = 312

        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        g.DrawString("5.　原地盤の沈下に対する検討", FONTAP, Brushes.Black, LINEX(1), J1)
        ' With J1=116 and J3=24, the section heading is at 116 and this first subheading at 140.
        Y5 = J1 + J3 * 1
        g.DrawString("1) 即時沈下の計算式", FONTAP, Brushes.Black, LINEX(2), Y5)
        g.DrawString("　  軟弱な地盤の沈下には、即時沈下と圧密沈下があるが、重機等による短期的な荷重に", FONTAP, Brushes.Black, LINEX(3), Y5 + 20)
        g.DrawString(" 対しては即時沈下にて検討する。", FONTAP, Brushes.Black, LINEX(3), Y5 + 40)
        g.DrawString("   即時沈下量 Se は「建築基礎構造設計指針(建築学会)」に示されている式により求める。", FONTAP, Brushes.Black, LINEX(3), Y5 + 60)
        Y5 = Y5 + 80

        ' DAT1 to DAT6 are never drawn. DAT3 to DAT6 are growing prefixes of the full one-line
        ' formula, so their widths give the x offsets where each separately drawn piece falls.
        DAT1 = " Is（ H1・ν1）"
        DAT2 = " Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）"
        DAT3 = "Se ＝｛ "
        DAT4 = "Se ＝｛  Is（ H1・ν1）"
        DAT5 = "Se ＝｛  Is（ H1・ν1）+  Σ "
        DAT6 = "Se ＝｛  Is（ H1・ν1）+  Σ  Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）}  "
        DAT7 = PrintLines(350) & " × " & PrintLines(9) & " × " & PrintLines(10)
        DAT8 = PrintLines(355) & " × " & PrintLines(356)
        LINE1 = g.MeasureString(DAT1, FONTAP).Width
        LINE2 = g.MeasureString(DAT2, FONTAP).Width
        LINE3 = g.MeasureString(DAT3, FONTAP).Width
        LINE4 = g.MeasureString(DAT4, FONTAP).Width
        LINE5 = g.MeasureString(DAT5, FONTAP).Width
        LINE6 = g.MeasureString(DAT6, FONTAP).Width
        ' LINE7 is the midpoint between the end of the first term and the end of "+ Σ ". It is the
        ' x value used for both the upper limit "n" and the lower limit "κ=2" of Σ.
        LINE7 = (LINE4 + LINE5) / 2
        ' The numerators are drawn at Y5, the main line at Y5+8, and the fraction bars and
        ' denominators at Y5+16.
        g.DrawString("  Is（ H1・ν1）", FONTAP, Brushes.Black, LINEX(3) + LINE3, Y5)
        g.DrawString("    n ", FONTMP, Brushes.Black, LINEX(3) + LINE7, Y5 - 4, stringFormat01)
        g.DrawString("   Is（ Hκ・νκ）－ Is（ Hκ-1・νκ ）", FONTAP, Brushes.Black, LINEX(3) + LINE5, Y5)
        g.DrawString("Se ＝ { ", FONTAP, Brushes.Black, LINEX(3), Y5 + 8)
        g.DrawString(" +Σ ", FONTAP, Brushes.Black, LINEX(3) + LINE3 + LINE1 + 0, Y5 + 8)
        g.DrawString("   } × q × B ", FONTAP, Brushes.Black, LINEX(3) + LINE6 + 2, Y5 + 8)

        ' E1 and Eκ are positioned at half the measured width of their numerators (LINE1/2 and
        ' LINE2/2) from each numerator's start.
        g.DrawString("E1", FONTAP, Brushes.Black, LINEX(3) + LINE3 + LINE1 / 2, Y5 + 16, stringFormat01)
        g.DrawString("   κ=2 ", FONTMP, Brushes.Black, LINEX(3) + LINE7, Y5 + 20, stringFormat01)
        g.DrawString("Eκ", FONTAP, Brushes.Black, LINEX(3) + LINE5 + LINE2 / 2, Y5 + 16, stringFormat01)
        ' The bar ends carry hand-tuned pads (+4, +2, +10). Changing the font or the formula text
        ' shifts the bars relative to the text.
        g.DrawLine(Pens.Black, LINEX(3) + LINE3 + 0, Y5 + 16, LINEX(3) + LINE4 + 4, Y5 + 16)
        g.DrawLine(Pens.Black, LINEX(3) + LINE5 + 2, Y5 + 16, LINEX(3) + LINE5 + LINE2 + 10, Y5 + 16)
        Y5 = Y5 + 36
        g.DrawString("ここに、", FONTAP, Brushes.Black, LINEX(4), Y5, stringFormat02)
        ' This line starts 24 left of LINEX(4) because its label is much longer than the single
        ' symbols below it.
        g.DrawString("Is（ Hκ-1・νκ ）：層厚 Hκ、ポアソン比 νκ、の地盤における沈下係数 ", FONTAP, Brushes.Black, LINEX(4) - 24, Y5 + 20)
        g.DrawString("Hκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 40, stringFormat02)
        g.DrawString("：改良地盤厚さ（ｍ）", FONTAP, Brushes.Black, LINEX(4), Y5 + 40)
        g.DrawString("Eκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 60, stringFormat02)
        g.DrawString("：地盤の変形係数（kN/㎡）", FONTAP, Brushes.Black, LINEX(4), Y5 + 60)
        g.DrawString("νκ ", FONTAP, Brushes.Black, LINEX(4), Y5 + 80, stringFormat02)
        g.DrawString("：ポアソン比", FONTAP, Brushes.Black, LINEX(4), Y5 + 80)

        g.DrawString("Is ＝（1 - ν^2 ）F1 + （1 - ν - ν^2 ）F2", FONTAP, Brushes.Black, LINEX(4) - 24, Y5 + 100)
        Y5 = Y5 + 120
        J1 = Y5
        PLANX = LINEX(5)
        PLANY = Y5 + 10
        ' The definition rows step by J3 from J1=436, landing at 460, 484, 508, 532 and 556, after
        ' which Y5 becomes 576.
        J1 = Y5 + 60
        J4 = J1 + J3 * 1
        g.DrawString("B  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：敷鉄板の短辺長  B ＝ PB ＝ " & PrintLines(15) & " ｍ", FONTAP, Brushes.Black, LINEX(4), J4)
        J4 = J1 + J3 * 2
        g.DrawString("L  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：敷鉄板の長辺長　L ＝ PL ＝ " & PrintLines(16) & " ｍ", FONTAP, Brushes.Black, LINEX(4), J4)
        J4 = J1 + J3 * 3
        g.DrawString("l  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：l ＝ L/B ＝ " & PrintLines(380), FONTAP, Brushes.Black, LINEX(4), J4)
        J4 = J1 + J3 * 4
        g.DrawString("d  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        g.DrawString("：d ＝ Hi/B", FONTAP, Brushes.Black, LINEX(4), J4)
        J4 = J1 + J3 * 5
        g.DrawString("q  ", FONTAP, Brushes.Black, LINEX(4), J4, stringFormat02)
        ' q is printed from PrintLines(351), the same string shown as Pmax' on the
        ' bearing-capacity page.
        g.DrawString("：敷鉄板下面の接地圧　q ＝ Pmax' ＝" & PrintLines(351) & " kN/㎡", FONTAP, Brushes.Black, LINEX(4), J4)
        Y5 = J4 + 20

        g.DrawString("図－2.3　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 560, stringFormat01)
        J1 = Y5 + 10
        ' The first diagram uses PLANX=156 and the PLANY of 386 set earlier. The second is set
        ' only after the first VIEW1 call returns, with PLANX=200 and PLANY=586, because VIEW1
        ' reads whatever values are current.
        PLANX = LINEX(3)
        VIEWSCALE = 0.25
        GRAPPATH = GRAPPATH25
        VIEW1(e.Graphics)
        PLANX = 200
        PLANY = Y5 + 10
        VIEWSCALE = 0.25
        GRAPPATH = GRAPPATH6
        VIEW1(e.Graphics)

        g = Nothing

    End Sub

#End Region

End Class
