Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    'ページ数
    Private Sub PageNumber(ByVal PN As Graphics)

        ' Draws the page number onto the caller's Graphics, only when CheckBoxB is checked.
        ' ComboBoxB2 picks the corner and ComboBoxB1 picks the text format. The method reads
        ' GridTopY, _contentHeight, BPNON and BatchPrintNumberM as they stand at the time of the
        ' call.
        Dim noht As Graphics = PN
        Dim secondArray(9) As Integer


        ' The offsets are class fields, so they are set back to 0 when CheckBoxBS is off.
        ' Otherwise the offsets from an earlier call would still apply.
        If CheckBoxBS.Checked = True Then
            ' The displayed text is converted implicitly to Integer. A fractional value would be
            ' rounded half to even, so 2.5 becomes 2.
            PositionBX = NumericUpDownBX.Text
            PositionBY = NumericUpDownBY.Text
        Else
            PositionBX = 0
            PositionBY = 0
        End If

        Dim noma As String
        noma = ""

        If CheckBoxB.Checked = True Then

            Select Case ComboBoxB2.Text
                ' An empty position uses the same placement as 右上. Only the XX/TT text differs:
                ' here it has spaces around the slash.
                Case ""

                    secondArray(0) = PAPERSIZEWIDTH - XXBOTTOM + PositionBX
                    ' Y sits two number heights above GridTopY, then moves 10 down. Example:
                    ' GridTopY 120 and height 18 give 120 - 36 + 10 = 94. The float result is
                    ' rounded into the Integer slot.
                    secondArray(1) = GridTopY - noht.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY

                    ' Any format text not listed here leaves noma empty, so no number text is
                    ' printed.
                    Select Case ComboBoxB1.Text
                        Case ""
                            noma = "No. " & BPNON
                        Case "No.  XX"
                            noma = "No. " & BPNON
                        Case "XX/TT"
                            noma = BPNON & " / " & BatchPrintNumberM
                    End Select

                    noht.DrawString(noma, FONTB, Brushes.Black, secondArray(0), secondArray(1), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        ' The underline runs from x minus the text width up to x. It lines up with
                        ' the text only if stringFormat02 ends the text at x.
                        noht.DrawLine(Pens.Black, secondArray(0) - noht.MeasureString(noma, FONTB).Width, secondArray(1) + noht.MeasureString(noma, FONTB).Height, secondArray(0), secondArray(1) + noht.MeasureString(noma, FONTB).Height)
                    End If

                    If CheckBoxBB.Checked = True Then
                        ' The box uses the same right-edge anchoring as the underline.
                        noht.DrawRectangle(Pens.Black, secondArray(0) - noht.MeasureString(noma, FONTB).Width, secondArray(1), noht.MeasureString(noma, FONTB).Width, noht.MeasureString(noma, FONTB).Height)
                    End If

                Case "右上"

                    secondArray(2) = PAPERSIZEWIDTH - XXBOTTOM + PositionBX
                    secondArray(3) = GridTopY - noht.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY

                    Select Case ComboBoxB1.Text
                        Case ""
                            noma = "No. " & BPNON
                        Case "No.  XX"
                            noma = "No. " & BPNON
                        Case "XX/TT"
                            noma = BPNON & "/" & BatchPrintNumberM
                    End Select

                    noht.DrawString(noma, FONTB, Brushes.Black, secondArray(2), secondArray(3), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        noht.DrawLine(Pens.Black, secondArray(2) - noht.MeasureString(noma, FONTB).Width, secondArray(3) + noht.MeasureString(noma, FONTB).Height, secondArray(2), secondArray(3) + noht.MeasureString(noma, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        noht.DrawRectangle(Pens.Black, secondArray(2) - noht.MeasureString(noma, FONTB).Width, secondArray(3), noht.MeasureString(noma, FONTB).Width, noht.MeasureString(noma, FONTB).Height)
                    End If

                Case "左上"
                    ' Left positions take their x from XXTOP. Right positions use PAPERSIZEWIDTH -
                    ' XXBOTTOM.
                    secondArray(4) = XXTOP + PositionBX
                    secondArray(5) = GridTopY - noht.MeasureString(BPNON, FONTB).Height * 2 + 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            noma = "No. " & BPNON
                        Case "No.  XX"
                            noma = "No. " & BPNON
                        Case "XX/TT"
                            noma = BPNON & "/" & BatchPrintNumberM
                    End Select

                    noht.DrawString(noma, FONTB, Brushes.Black, secondArray(4), secondArray(5), stringFormat03)

                    If CheckBoxBU.Checked = True Then
                        ' Here the line and box start at x and extend right. They match the text
                        ' only if stringFormat03 starts the text at x.
                        noht.DrawLine(Pens.Black, secondArray(4), secondArray(5) + noht.MeasureString(noma, FONTB).Height, secondArray(4) + noht.MeasureString(noma, FONTB).Width, secondArray(5) + noht.MeasureString(noma, FONTB).Height)
                    End If

                    If CheckBoxBB.Checked = True Then
                        noht.DrawRectangle(Pens.Black, secondArray(4), secondArray(5), noht.MeasureString(noma, FONTB).Width, noht.MeasureString(noma, FONTB).Height)
                    End If

                Case "右下"
                    secondArray(6) = PAPERSIZEWIDTH - XXBOTTOM + PositionBX
                    ' The bottom corners mirror the top ones: two number heights below the end of
                    ' the content, moved 10 up. Example: GridTopY 120, _contentHeight 900 and
                    ' height 18 give 120 + 900 + 36 - 10 = 1046.
                    secondArray(7) = GridTopY + _contentHeight + noht.MeasureString(BPNON, FONTB).Height * 2 - 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            noma = "No. " & BPNON
                        Case "No.  XX"
                            noma = "No. " & BPNON
                        Case "XX/TT"
                            noma = BPNON & "/" & BatchPrintNumberM
                    End Select

                    noht.DrawString(noma, FONTB, Brushes.Black, secondArray(6), secondArray(7), stringFormat02)

                    If CheckBoxBU.Checked = True Then
                        noht.DrawLine(Pens.Black, secondArray(6) - noht.MeasureString(noma, FONTB).Width, secondArray(7) + noht.MeasureString(noma, FONTB).Height, secondArray(6), secondArray(7) + noht.MeasureString(noma, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        noht.DrawRectangle(Pens.Black, secondArray(6) - noht.MeasureString(noma, FONTB).Width, secondArray(7), noht.MeasureString(noma, FONTB).Width, noht.MeasureString(noma, FONTB).Height)
                    End If

                Case "左下"
                    secondArray(8) = XXTOP + PositionBX
                    secondArray(9) = GridTopY + _contentHeight + noht.MeasureString(BPNON, FONTB).Height * 2 - 10 + PositionBY
                    Select Case ComboBoxB1.Text
                        Case ""
                            noma = "No. " & BPNON
                        Case "No.  XX"
                            noma = "No. " & BPNON
                        Case "XX/TT"
                            noma = BPNON & "/" & BatchPrintNumberM
                    End Select

                    noht.DrawString(noma, FONTB, Brushes.Black, secondArray(8), secondArray(9), stringFormat03)

                    If CheckBoxBU.Checked = True Then
                        noht.DrawLine(Pens.Black, secondArray(8), secondArray(9) + noht.MeasureString(noma, FONTB).Height, secondArray(8) + noht.MeasureString(noma, FONTB).Width, secondArray(9) + noht.MeasureString(noma, FONTB).Height)
                    End If
                    If CheckBoxBB.Checked = True Then
                        noht.DrawRectangle(Pens.Black, secondArray(8), secondArray(9), noht.MeasureString(noma, FONTB).Width, noht.MeasureString(noma, FONTB).Height)
                    End If

            End Select

        End If

    End Sub

    'フッター
    Private Sub PageFooter(ByVal PF As Graphics)

        ' Draws the TextBoxC text as a footer 10 units below the end of the content, only when
        ' CheckBoxC is checked. ComboBoxC picks the horizontal placement.
        Dim futa As Graphics = PF
        Dim thirdArray(9) As Integer

        ' This resets to 0 for the same reason as the page number offsets, so an earlier call's
        ' offsets do not carry over.
        If CheckBoxCS.Checked = True Then
            PositionCX = NumericUpDownCX.Text
            PositionCY = NumericUpDownCY.Text
        Else
            PositionCX = 0
            PositionCY = 0
        End If

        Dim fota As String
        fota = TextBoxC.Text

        If CheckBoxC.Checked = True Then
            Select Case ComboBoxC.Text
                ' An empty position is drawn exactly like 中央.
                Case ""

                    ' PAPERSIZEWIDTH / 2 is floating division, and storing it in the Integer slot
                    ' rounds half to even. Example: 827 / 2 = 413.5, which becomes 414.
                    thirdArray(0) = PAPERSIZEWIDTH / 2 + PositionCX
                    thirdArray(1) = GridTopY + _contentHeight + 10 + PositionCY

                    futa.DrawString(fota, FONTC, Brushes.Black, thirdArray(0), thirdArray(1), stringFormat01)

                    If CheckBoxCU.Checked = True Then
                        ' The line spans half the text width on each side of x. It matches the
                        ' text only if stringFormat01 centres the text on x.
                        futa.DrawLine(Pens.Black, thirdArray(0) - futa.MeasureString(fota, FONTC).Width / 2, thirdArray(1) + futa.MeasureString(fota, FONTC).Height, thirdArray(0) + futa.MeasureString(fota, FONTC).Width / 2, thirdArray(1) + futa.MeasureString(fota, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        futa.DrawRectangle(Pens.Black, thirdArray(0) - futa.MeasureString(fota, FONTC).Width / 2, thirdArray(1), futa.MeasureString(fota, FONTC).Width, futa.MeasureString(fota, FONTC).Height)
                    End If

                Case "右端"

                    ' The right edge uses the same x as the page number's right corners, so the
                    ' two line up when their offsets match.
                    thirdArray(2) = PAPERSIZEWIDTH - XXBOTTOM + PositionCX
                    thirdArray(3) = GridTopY + _contentHeight + 10 + PositionCY

                    futa.DrawString(fota, FONTC, Brushes.Black, thirdArray(2), thirdArray(3), stringFormat02)

                    If CheckBoxCU.Checked = True Then
                        futa.DrawLine(Pens.Black, thirdArray(2) - futa.MeasureString(fota, FONTC).Width, thirdArray(3) + futa.MeasureString(fota, FONTC).Height, thirdArray(2), thirdArray(3) + futa.MeasureString(fota, FONTC).Height)
                    End If
                    If CheckBoxCB.Checked = True Then
                        futa.DrawRectangle(Pens.Black, thirdArray(2) - futa.MeasureString(fota, FONTC).Width, thirdArray(3), futa.MeasureString(fota, FONTC).Width, futa.MeasureString(fota, FONTC).Height)
                    End If

                Case "中央"

                    thirdArray(4) = PAPERSIZEWIDTH / 2 + PositionCX
                    thirdArray(5) = GridTopY + _contentHeight + 10 + PositionCY

                    futa.DrawString(fota, FONTC, Brushes.Black, thirdArray(4), thirdArray(5), stringFormat01)

                    If CheckBoxCU.Checked = True Then
                        futa.DrawLine(Pens.Black, thirdArray(4) - futa.MeasureString(fota, FONTC).Width / 2, thirdArray(5) + futa.MeasureString(fota, FONTC).Height, thirdArray(4) + futa.MeasureString(fota, FONTC).Width / 2, thirdArray(5) + futa.MeasureString(fota, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        futa.DrawRectangle(Pens.Black, thirdArray(4) - futa.MeasureString(fota, FONTC).Width / 2, thirdArray(5), futa.MeasureString(fota, FONTC).Width, futa.MeasureString(fota, FONTC).Height)
                    End If

                Case "左端"

                    thirdArray(6) = XXTOP + PositionCX
                    thirdArray(7) = GridTopY + _contentHeight + 10 + PositionCY

                    futa.DrawString(fota, FONTC, Brushes.Black, thirdArray(6), thirdArray(7), stringFormat03)

                    If CheckBoxCU.Checked = True Then
                        futa.DrawLine(Pens.Black, thirdArray(6), thirdArray(7) + futa.MeasureString(fota, FONTC).Height, thirdArray(6) + futa.MeasureString(fota, FONTC).Width, thirdArray(7) + futa.MeasureString(fota, FONTC).Height)
                    End If

                    If CheckBoxCB.Checked = True Then
                        futa.DrawRectangle(Pens.Black, thirdArray(6), thirdArray(7), futa.MeasureString(fota, FONTC).Width, futa.MeasureString(fota, FONTC).Height)
                    End If

            End Select

        End If

    End Sub

End Class
