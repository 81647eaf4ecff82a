' Draws the page number and the footer for a printed page onto a Graphics passed in by the caller.
' Both methods follow the same path. First they read optional X/Y offsets from up-down controls.
' Next they pick an anchor point from a combo box and draw the text with a StringFormat matched to
' that anchor. Last, they can underline the text and box it using its measured size. They read the
' form's layout fields (PAPERSIZEWIDTH, RightMargin, GridLeftX, GridTopY, GridHeight), which
' neither method sets, so these must hold the current page's values before either runs.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    'ページ数
    Private Sub PageNumber(ByVal PN As Graphics)

        ' Draws the page number onto the caller's Graphics, only when CheckBoxB is checked.
        ' ComboBoxB2 picks the corner and ComboBoxB1 picks the text format. The method reads
        ' GridTopY, GridHeight, BPNON and PageTotal as they stand at the time of the
        ' call.
        Dim positions(9) As Integer


        ' Offsets are read only while CheckBoxBS is checked. Otherwise they are forced to zero, so
        ' unchecking it drops the shift without clearing NumericUpDownBX or NumericUpDownBY.
        If CheckBoxBS.Checked = True Then
            ' The up-down Text is assigned straight into the offset field by implicit conversion.
            ' The entered value then shifts the number right (X) and down (Y) by that many units.
            PositionBX = NumericUpDownBX.Text
            PositionBY = NumericUpDownBY.Text
        Else
            PositionBX = 0
            PositionBY = 0
        End If

        Dim numberText As String
        numberText = ""

        ' When CheckBoxB is unchecked nothing is drawn, yet the offset fields above have still
        ' been updated.
        If CheckBoxB.Checked = True Then

            ' Each position fills its own pair of slots in positions, and only that pair is used.
            ' A position text not listed here draws no page number at all.
            Select Case ComboBoxB2.Text
                Case ""

                    ' An empty position acts like the top-right corner, with x at PAPERSIZEWIDTH
                    ' minus RightMargin before the offset.
                    positions(0) = PAPERSIZEWIDTH - RightMargin + PositionBX
                    ' The number sits two of its own heights above the grid top, moved 10 down.
                    ' Example: GridTopY 120 and a measured height of 18 give 120 - 36 + 10 = 94.
                    ' The Integer slot rounds any fraction.
                    positions(1) = GridTopY - PN.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY

                    ' Any format text not listed here leaves numberText empty, so no number text is
                    ' printed.
                    Select Case ComboBoxB1.Text
                        Case ""
                            numberText = "No. " & BPNON
                        Case "No.  XX"
                            numberText = "No. " & BPNON
                        ' This fallback puts spaces around the slash, so page 3 of 12 prints as "3
                        ' / 12" here but "3/12" in the named corners.
                        Case "XX/TT"
                            numberText = BPNON & " / " & PageTotal
                    End Select

                    ' stringFormat02 is paired with every right-edge anchor. The underline and box
                    ' below are placed as if the text ran from x minus its measured width up to x.
                    PN.DrawString(numberText, FONTB, Brushes.Black, positions(0), positions(1), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        ' The underline follows the text's bottom edge, one measured height below
                        ' y, and spans the measured width to the left of x.
                        PN.DrawLine(Pens.Black, positions(0) - PN.MeasureString(numberText, FONTB).Width, positions(1) + PN.MeasureString(numberText, FONTB).Height, positions(0), positions(1) + PN.MeasureString(numberText, FONTB).Height)
                    End If

                    ' The box uses the same measured width and height, so it hugs the text with no
                    ' padding.
                    If CheckBoxBB.Checked = True Then
                        PN.DrawRectangle(Pens.Black, positions(0) - PN.MeasureString(numberText, FONTB).Width, positions(1), PN.MeasureString(numberText, FONTB).Width, PN.MeasureString(numberText, FONTB).Height)
                    End If

                ' Same x and y as the empty-position case; the two differ only in the XX/TT
                ' spacing.
                Case "右上"

                    positions(2) = PAPERSIZEWIDTH - RightMargin + PositionBX
                    positions(3) = GridTopY - PN.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY

                    Select Case ComboBoxB1.Text
                        Case ""
                            numberText = "No. " & BPNON
                        Case "No.  XX"
                            numberText = "No. " & BPNON
                        Case "XX/TT"
                            numberText = BPNON & "/" & PageTotal
                    End Select

                    PN.DrawString(numberText, FONTB, Brushes.Black, positions(2), positions(3), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        PN.DrawLine(Pens.Black, positions(2) - PN.MeasureString(numberText, FONTB).Width, positions(3) + PN.MeasureString(numberText, FONTB).Height, positions(2), positions(3) + PN.MeasureString(numberText, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        PN.DrawRectangle(Pens.Black, positions(2) - PN.MeasureString(numberText, FONTB).Width, positions(3), PN.MeasureString(numberText, FONTB).Width, PN.MeasureString(numberText, FONTB).Height)
                    End If

                Case "左上"
                    ' Left positions take their x from GridLeftX. Right positions use PAPERSIZEWIDTH -
                    ' RightMargin.
                    positions(4) = GridLeftX + PositionBX
                    positions(5) = GridTopY - PN.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            numberText = "No. " & BPNON
                        Case "No.  XX"
                            numberText = "No. " & BPNON
                        Case "XX/TT"
                            numberText = BPNON & "/" & PageTotal
                    End Select

                    ' stringFormat03 is paired with left anchors. Here the underline and box
                    ' extend rightward from x, as if the text starts at x.
                    PN.DrawString(numberText, FONTB, Brushes.Black, positions(4), positions(5), stringFormat03)

                    If CheckBoxBU.Checked = True Then
                        PN.DrawLine(Pens.Black, positions(4), positions(5) + PN.MeasureString(numberText, FONTB).Height, positions(4) + PN.MeasureString(numberText, FONTB).Width, positions(5) + PN.MeasureString(numberText, FONTB).Height)
                    End If

                    If CheckBoxBB.Checked = True Then
                        PN.DrawRectangle(Pens.Black, positions(4), positions(5), PN.MeasureString(numberText, FONTB).Width, PN.MeasureString(numberText, FONTB).Height)
                    End If

                Case "右下"
                    ' Bottom-right keeps the top-right x; only y moves below the grid.
                    positions(6) = PAPERSIZEWIDTH - RightMargin + PositionBX
                    ' The bottom corners mirror the top ones: two number heights below the end of
                    ' the content, moved 10 up. Example: GridTopY 120, GridHeight 900 and
                    ' height 18 give 120 + 900 + 36 - 10 = 1046.
                    positions(7) = GridTopY + GridHeight + PN.MeasureString(BPNON, FONTB).Height * 2 - 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            numberText = "No. " & BPNON
                        Case "No.  XX"
                            numberText = "No. " & BPNON
                        Case "XX/TT"
                            numberText = BPNON & "/" & PageTotal
                    End Select

                    PN.DrawString(numberText, FONTB, Brushes.Black, positions(6), positions(7), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        PN.DrawLine(Pens.Black, positions(6) - PN.MeasureString(numberText, FONTB).Width, positions(7) + PN.MeasureString(numberText, FONTB).Height, positions(6), positions(7) + PN.MeasureString(numberText, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        PN.DrawRectangle(Pens.Black, positions(6) - PN.MeasureString(numberText, FONTB).Width, positions(7), PN.MeasureString(numberText, FONTB).Width, PN.MeasureString(numberText, FONTB).Height)
                    End If

                Case "左下"
                    ' Bottom-left keeps the top-left x from GridLeftX; only y differs.
                    positions(8) = GridLeftX + PositionBX
                    positions(9) = GridTopY + GridHeight + PN.MeasureString(BPNON, FONTB).Height * 2 - 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            numberText = "No. " & BPNON
                        Case "No.  XX"
                            numberText = "No. " & BPNON
                        Case "XX/TT"
                            numberText = BPNON & "/" & PageTotal
                    End Select

                    PN.DrawString(numberText, FONTB, Brushes.Black, positions(8), positions(9), stringFormat03)

                    If CheckBoxBU.Checked = True Then
                        PN.DrawLine(Pens.Black, positions(8), positions(9) + PN.MeasureString(numberText, FONTB).Height, positions(8) + PN.MeasureString(numberText, FONTB).Width, positions(9) + PN.MeasureString(numberText, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        PN.DrawRectangle(Pens.Black, positions(8), positions(9), PN.MeasureString(numberText, FONTB).Width, PN.MeasureString(numberText, FONTB).Height)
                    End If

            End Select

        End If

    End Sub

    'フッター
    Private Sub PageFooter(ByVal PF As Graphics)

        ' Draws TextBoxC's text below the grid when CheckBoxC is checked, at the spot chosen by
        ' ComboBoxC. As with the page number, each case fills its own pair of slots in positions.
        Dim positions(9) As Integer

        ' This is the same offset rule as the page number but with separate fields, so the footer
        ' and the number shift independently.
        If CheckBoxCS.Checked = True Then
            PositionCX = NumericUpDownCX.Text
            PositionCY = NumericUpDownCY.Text
        Else
            PositionCX = 0
            PositionCY = 0
        End If

        Dim footerText As String
        ' The text is read before the CheckBoxC test, but it is only used when that box is
        ' checked.
        footerText = TextBoxC.Text

        If CheckBoxC.Checked = True Then
            ' A position text not listed here draws no footer.
            Select Case ComboBoxC.Text
                ' An empty position is handled exactly like the centre position.
                Case ""

                    ' The centre comes from the full paper width, not from the grid or the
                    ' margins. Example: PAPERSIZEWIDTH 827 gives 413.5, which the Integer slot
                    ' rounds to 414 when the offset is zero.
                    positions(0) = PAPERSIZEWIDTH / 2 + PositionCX
                    ' Every footer position uses this y, 10 below the grid's bottom edge. Example:
                    ' GridTopY 120 and GridHeight 900 give 1030. With an 18-high number, the
                    ' bottom page-number y from the same values is 1046.
                    positions(1) = GridTopY + GridHeight + 10 + PositionCY

                    ' stringFormat01 is paired with centred anchors. The underline and box below
                    ' therefore span half the measured width on either side of x.
                    PF.DrawString(footerText, FONTC, Brushes.Black, positions(0), positions(1), stringFormat01)

                    If CheckBoxCU.Checked = True Then
                        PF.DrawLine(Pens.Black, positions(0) - PF.MeasureString(footerText, FONTC).Width / 2, positions(1) + PF.MeasureString(footerText, FONTC).Height, positions(0) + PF.MeasureString(footerText, FONTC).Width / 2, positions(1) + PF.MeasureString(footerText, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        PF.DrawRectangle(Pens.Black, positions(0) - PF.MeasureString(footerText, FONTC).Width / 2, positions(1), PF.MeasureString(footerText, FONTC).Width, PF.MeasureString(footerText, FONTC).Height)
                    End If

                Case "右端"

                    ' The right anchor uses the same x as the page number's right corners, so with
                    ' zero offsets both end on the same edge.
                    positions(2) = PAPERSIZEWIDTH - RightMargin + PositionCX
                    positions(3) = GridTopY + GridHeight + 10 + PositionCY

                    ' As with the page number, stringFormat02 goes with the right anchor, and the
                    ' underline and box extend left from x by the measured width.
                    PF.DrawString(footerText, FONTC, Brushes.Black, positions(2), positions(3), stringFormat02)

                    If CheckBoxCU.Checked = True Then
                        PF.DrawLine(Pens.Black, positions(2) - PF.MeasureString(footerText, FONTC).Width, positions(3) + PF.MeasureString(footerText, FONTC).Height, positions(2), positions(3) + PF.MeasureString(footerText, FONTC).Height)
                    End If
                    If CheckBoxCB.Checked = True Then
                        PF.DrawRectangle(Pens.Black, positions(2) - PF.MeasureString(footerText, FONTC).Width, positions(3), PF.MeasureString(footerText, FONTC).Width, PF.MeasureString(footerText, FONTC).Height)
                    End If

                Case "中央"

                    positions(4) = PAPERSIZEWIDTH / 2 + PositionCX
                    positions(5) = GridTopY + GridHeight + 10 + PositionCY

                    PF.DrawString(footerText, FONTC, Brushes.Black, positions(4), positions(5), stringFormat01)

                    If CheckBoxCU.Checked = True Then
                        PF.DrawLine(Pens.Black, positions(4) - PF.MeasureString(footerText, FONTC).Width / 2, positions(5) + PF.MeasureString(footerText, FONTC).Height, positions(4) + PF.MeasureString(footerText, FONTC).Width / 2, positions(5) + PF.MeasureString(footerText, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        PF.DrawRectangle(Pens.Black, positions(4) - PF.MeasureString(footerText, FONTC).Width / 2, positions(5), PF.MeasureString(footerText, FONTC).Width, PF.MeasureString(footerText, FONTC).Height)
                    End If

                Case "左端"

                    ' The left anchor is the grid's left edge, not a paper margin.
                    positions(6) = GridLeftX + PositionCX
                    positions(7) = GridTopY + GridHeight + 10 + PositionCY

                    ' stringFormat03 again marks a left anchor. The underline and box start at x
                    ' and run right by the measured width.
                    PF.DrawString(footerText, FONTC, Brushes.Black, positions(6), positions(7), stringFormat03)

                    If CheckBoxCU.Checked = True Then
                        PF.DrawLine(Pens.Black, positions(6), positions(7) + PF.MeasureString(footerText, FONTC).Height, positions(6) + PF.MeasureString(footerText, FONTC).Width, positions(7) + PF.MeasureString(footerText, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        PF.DrawRectangle(Pens.Black, positions(6), positions(7), PF.MeasureString(footerText, FONTC).Width, PF.MeasureString(footerText, FONTC).Height)
                    End If

            End Select

        End If

    End Sub

End Class
