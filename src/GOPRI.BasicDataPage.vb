' Prints one page of basic design conditions for the form's print job. First it sets shared
' fields: alignment formats, fonts taken from the font dialogs, and a grid rectangle and margins
' worked out from the page bounds. Then it calls the frame, date, page number and footer helpers.
' Next it writes a column of label and value rows, choosing each value text from a code in
' ConditionTable. Last, it picks schematic drawings by machine type, sets the position, scale and
' image path fields, and calls the VIEW routines. Those routines receive only the Graphics, so
' every field they need must be assigned before each call.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PNO is reset to 1 on every PrintPage call, before PageNumber runs below.
        PNO = 1
        stringFormat01.Alignment = StringAlignment.Center
        stringFormat02.Alignment = StringAlignment.Far
        stringFormat03.Alignment = StringAlignment.Near
        FONTST = FontDialog1.Font
        FONTA = FontDialogA.Font
        FONTB = FontDialogB.Font
        FONTC = FontDialogC.Font
        FONTAP = New Font("MS UI Gothic", 11, FontStyle.Regular)
        FONTSP = New Font("MS UI Gothic", 14, FontStyle.Regular)
        FONTMP = New Font("MS UI Gothic", 9, FontStyle.Regular)
        FONTNP = New Font("MS UI Gothic", 6, FontStyle.Regular)
        ' The grid rectangle extends 20 units past the margins on all four sides. Left and top
        ' move out by 20, and width and height grow by 40. For example, a left margin of 100 and a
        ' width of 627 give GridLeftX 80 and a right edge at 747, which is 20 past 727.
        GridLeftX = e.MarginBounds.Left - 20
        GridTopY = e.MarginBounds.Top - 20
        GridWidthX = e.MarginBounds.Width + 40
        GridHeight = e.MarginBounds.Height + 40
        PAPERSIZEWIDTH = e.PageSettings.PaperSize.Width
        PAPERSIZEHEIGHT = e.PageSettings.PaperSize.Height
        ' Both margins are found by subtraction, in the page units of PrintPageEventArgs
        ' (hundredths of an inch). For example, a paper width of 827, a left margin of 100 and a
        ' width of 627 leave a right margin of 100.
        RightMargin = e.PageSettings.PaperSize.Width - e.MarginBounds.Left - e.MarginBounds.Width
        BottomMargin = e.PageSettings.PaperSize.Height - e.MarginBounds.Top - e.MarginBounds.Height
        With e.Graphics


            ' These helpers receive only the Graphics, so the fonts, formats and grid fields set
            ' above must already be in place.
            Call PrintArea(e.Graphics)
            Call DateTime(e.Graphics)
            Call PageNumber(e.Graphics)
            Call PageFooter(e.Graphics)
            ' Str gives a leading space for a non-negative number, so the value prints with a
            ' one-character indent.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' Only LINEX(1), the label column, and LINEX(2), the value column, are used on this
            ' page. J1 is the section's starting y and J3 is the row pitch. Row n sits at J1 + J3
            ' * n, so row 1 is at 176 and row 10 is at 392.
            TABSET(1) = 116
            TABSET(2) = 116
            LINEX(1) = 132
            LINEX(2) = 300
            LINEX(3) = 468
            LINEX(4) = 532
            LINEX(5) = 660
            LINEX(6) = 664
            J1 = 152
            J3 = 24

            .DrawString(" **　タイトル：" & TITLE & " **", FONTAP, Brushes.Black, 100, 100)

            .DrawString("§1.　設計条件", FONTAP, Brushes.Black, 116, 132)
            .DrawString("  1.　基本データ", FONTAP, Brushes.Black, 116, 152)
            J4 = J1 + J3 * 1
            .DrawString("施工機械の形式", FONTAP, Brushes.Black, LINEX(1), J4)
            ' Codes 1 to 5 each print a machine name followed by PONP. Any other code prints only
            ' the label, with an empty value column. The same code picks the drawing branch
            ' further down.
            Select Case ConditionTable(0)
                Case 1
                    .DrawString("：　クローラクレーン" & PONP, FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    .DrawString("：　トラッククレーン" & PONP, FONTAP, Brushes.Black, LINEX(2), J4)
                Case 3
                    .DrawString("：　杭打機(三点支持機)" & PONP, FONTAP, Brushes.Black, LINEX(2), J4)
                Case 4
                    .DrawString("：　杭打機(場所打ち杭)" & PONP, FONTAP, Brushes.Black, LINEX(2), J4)
                Case 5
                    .DrawString("：　その他" & PONP, FONTAP, Brushes.Black, LINEX(2), J4)
            End Select

            J4 = J1 + J3 * 2
            .DrawString("荷重状態", FONTAP, Brushes.Black, LINEX(1), J4)
            ' The text match only covers codes 1 and 2. Any other value leaves the row with only
            ' its label.
            Select Case ConditionTable(5)
                Case 1
                    .DrawString("：　走行時", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    .DrawString("：　作業時", FONTAP, Brushes.Black, LINEX(2), J4)
            End Select

            J4 = J1 + J3 * 3
            .DrawString("荷重計算方法", FONTAP, Brushes.Black, LINEX(1), J4)
            Select Case ConditionTable(4)
                Case 1
                    .DrawString("：　道路土工指針「仮設構造物工指針」によりクレーン反力を求める", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    .DrawString("：　入力値", FONTAP, Brushes.Black, LINEX(2), J4)
            End Select

            J4 = J1 + J3 * 4
            .DrawString("敷鉄板枚数の形式", FONTAP, Brushes.Black, LINEX(1), J4)
            Select Case ConditionTable(2)
                Case 1
                    .DrawString("：　１枚", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    .DrawString("：　２枚", FONTAP, Brushes.Black, LINEX(2), J4)
            End Select

            J4 = J1 + J3 * 5
            .DrawString("敷鉄板有効面積", FONTAP, Brushes.Black, LINEX(1), J4)
            ' Under code 2, the wording depends on whether ConditionTable(15) is zero. That flag
            ' also decides whether the next row prints a dash or the value from PrintLines(18).
            Select Case ConditionTable(3)
                Case 1
                    .DrawString("：　支持地盤養生マニュアルによる率", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    If ConditionTable(15) = 0 Then
                        .DrawString("：　敷鉄板の有効幅は直接入力値による", FONTAP, Brushes.Black, LINEX(2), J4)
                    Else
                        .DrawString("：　入力値による", FONTAP, Brushes.Black, LINEX(2), J4)
                    End If

            End Select

            J4 = J1 + J3 * 6
            ' This row has no label of its own and continues the effective area row above it. A
            ' zero in ConditionTable(15) prints a dash in place of the percentage from PrintLines(18).
            If ConditionTable(15) = 0 Then
                .DrawString("：　敷鉄板の有効面積率  f = ―", FONTAP, Brushes.Black, LINEX(2), J4)
            Else
                .DrawString("：　敷鉄板の有効面積率  f = " & PrintLines(18) & " ％", FONTAP, Brushes.Black, LINEX(2), J4)
            End If

            J4 = J1 + J3 * 7
            .DrawString("支持地盤改良方法", FONTAP, Brushes.Black, LINEX(1), J4)
            Select Case ConditionTable(1)
                Case 1
                    .DrawString("：　置き換え", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 2
                    .DrawString("：　地盤改良", FONTAP, Brushes.Black, LINEX(2), J4)
                Case 3
                    .DrawString("：　改良無し", FONTAP, Brushes.Black, LINEX(2), J4)
            End Select

            J4 = J1 + J3 * 8
            ' The applicable standard takes two rows. The second is indented to the value column,
            ' so it reads as a continuation of the first.
            .DrawString("適用基準：移動式クレーン、杭打機等の支持地盤養生マニュアル", FONTAP, Brushes.Black, LINEX(1), J4)

            J4 = J1 + J3 * 9
            .DrawString("平成12年3月　一般社団法人　日本建設機械", FONTAP, Brushes.Black, LINEX(2), J4)

            ' Row 10 anchors the figure area. The caption and each drawing are placed relative to
            ' this J4.
            J4 = J1 + J3 * 10
            PLANX = 265
            PLANY = J4 + 300
            PLANX1 = 120
            PLANY1 = J4 + 105
            PLANX2 = 400
            PLANY2 = J4 + 60
            ' Each machine branch centres a caption at x 380 with stringFormat01, because its
            ' alignment is Center. It then draws a side view and a plan view, resetting PLANX,
            ' PLANY, VIEWSCALE and GRAPPATH between the two calls.
            If ConditionTable(0) = 1 Then
                .DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 380, J4 + 630, stringFormat01)
                PLANX = 220
                PLANY = J4 + 50
                VIEWSCALE = 0.25
                GRAPPATH = GRAPPATH32
                Call VIEW1(e.Graphics)
                ' The plan drawing uses a smaller scale than the side view. Its position is set
                ' back to the values given before the branches.
                VIEWSCALE = 0.2
                PLANX = 265
                PLANY = J4 + 300
                ' ConditionTable(2) chooses the plan drawing for one plate (1) or two plates (any
                ' other value). This matches the plate count row printed above.
                If ConditionTable(2) = 1 Then
                    GRAPPATH = GRAPPATH17
                Else
                    GRAPPATH = GRAPPATH18
                End If

                Call VIEW1(e.Graphics)


            ElseIf ConditionTable(0) = 2 Then
                .DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 380, J4 + 630, stringFormat01)
                PLANX = 220
                PLANY = J4 + 50
                VIEWSCALE = 0.25
                GRAPPATH = GRAPPATH33
                Call VIEW1(e.Graphics)

                VIEWSCALE = 0.6
                PLANX = 215
                PLANY = J4 + 300
                If ConditionTable(2) = 1 Then
                    GRAPPATH = GRAPPATH15
                Else
                    GRAPPATH = GRAPPATH16
                End If
                Call VIEW1(e.Graphics)

            ElseIf ConditionTable(0) = 3 Then
                .DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 380, J4 + 630, stringFormat01)
                PLANX = 220
                PLANY = J4 + 50
                VIEWSCALE = 0.25
                GRAPPATH = GRAPPATH39
                Call VIEW1(e.Graphics)

                VIEWSCALE = 0.6
                PLANX = 235
                PLANY = J4 + 300
                If ConditionTable(2) = 1 Then
                    GRAPPATH = GRAPPATH22
                Else
                    GRAPPATH = GRAPPATH23
                End If
                Call VIEW1(e.Graphics)

            ElseIf ConditionTable(0) = 4 Then
                ' This branch uses a shorter figure. The caption sits at J4 + 430 instead of J4 +
                ' 630, and the views use larger scales of 0.6 and 0.8.
                .DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 380, J4 + 430, stringFormat01)
                PLANX = 120
                PLANY = J4 + 20
                VIEWSCALE = 0.6
                GRAPPATH = GRAPPATH40
                Call VIEW1(e.Graphics)
                PLANX = 225
                PLANY = J4 + 200
                VIEWSCALE = 0.8
                If ConditionTable(2) = 1 Then
                    GRAPPATH = GRAPPATH12
                Else
                    GRAPPATH = GRAPPATH21
                End If
                Call VIEW1(e.Graphics)

            Else
                ' This branch runs for code 5 and for any value that matched no other branch. It
                ' draws left and right views through VIEW2 and VIEW3, using GRAPPATHL and
                ' GRAPPATHR. Both sit at J4 + 60, at x 120 and 400, and then the plan view is
                ' drawn at scale 0.25.
                .DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 380, J4 + 630, stringFormat01)
                PLANX = 225
                PLANY = J4 + 240
                PLANX1 = 120
                PLANY1 = J4 + 60
                PLANX2 = 400
                PLANY2 = J4 + 60
                VIEWSCALE = 0.35
                ' GRAPPATHL and GRAPPATHR are separate fields from GRAPPATH. Each one is assigned
                ' just before the routine that draws with it.
                GRAPPATHL = GRAPPATH29
                Call VIEW2(e.Graphics)
                GRAPPATHR = GRAPPATH30
                Call VIEW3(e.Graphics)
                VIEWSCALE = 0.25
                If ConditionTable(2) = 1 Then
                    GRAPPATH = GRAPPATH17
                Else
                    GRAPPATH = GRAPPATH18
                End If
                Call VIEW1(e.Graphics)
            End If
        End With
    End Sub

End Class
