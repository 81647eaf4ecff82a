' Part of the GOPRI form that builds the print preview. A button saves the entered name into the
' save file, copies the shared PPrintSetting onto the PrintDocument components that the
' ConditionTable values select, and then calls PageSet and Show to rebuild the preview. The zoom
' combo box changes only the preview scale, while the font button shows a font dialog and then
' also calls PageSet. PrintArea, GridLine and DateTime each draw onto a Graphics they are given,
' using the shared layout fields GridLeftX, GridTopY, GridWidthX and GridHeight, so those fields
' must already be set when these methods run.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub ButtonC_Click(sender As System.Object, e As System.EventArgs) Handles ButtonC.Click
        ' FreeFile returns an unused file number. The name is written as record 800 of the
        ' random-access file at savefile, and the file is closed before any page settings are
        ' touched. These file calls sit outside every Try, so an I/O error leaves the handler
        ' before the preview is rebuilt.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ComName = TextBoxC.Text
        FilePut(filenum, ComName, 800)
        FileClose(filenum)
        ' When ConditionTable(4) is 1, PrintDocument19 also gets the page settings; otherwise the two
        ' branches below are the same.
        If ConditionTable(4) = 1 Then
            ' ConditionTable(1) = 3 uses the short set of pages 1 to 9 and 18; every other value uses
            ' the long set.
            If ConditionTable(1) = 3 Then
                ' PageSet and Show run only if every assignment above them succeeds. Any exception
                ' skips them, and its message is shown instead.
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument19.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting
                    PrintDocument4.DefaultPageSettings = PPrintSetting
                    PrintDocument5.DefaultPageSettings = PPrintSetting
                    PrintDocument6.DefaultPageSettings = PPrintSetting
                    PrintDocument7.DefaultPageSettings = PPrintSetting
                    PrintDocument8.DefaultPageSettings = PPrintSetting
                    PrintDocument9.DefaultPageSettings = PPrintSetting
                    PrintDocument18.DefaultPageSettings = PPrintSetting
                    PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument19.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting
                    PrintDocument4.DefaultPageSettings = PPrintSetting
                    PrintDocument5.DefaultPageSettings = PPrintSetting
                    PrintDocument6.DefaultPageSettings = PPrintSetting
                    PrintDocument7.DefaultPageSettings = PPrintSetting
                    PrintDocument8.DefaultPageSettings = PPrintSetting
                    PrintDocument9.DefaultPageSettings = PPrintSetting
                    PrintDocument10.DefaultPageSettings = PPrintSetting
                    PrintDocument11.DefaultPageSettings = PPrintSetting
                    PrintDocument12.DefaultPageSettings = PPrintSetting
                    PrintDocument13.DefaultPageSettings = PPrintSetting
                    PrintDocument14.DefaultPageSettings = PPrintSetting
                    PrintDocument20.DefaultPageSettings = PPrintSetting
                    PrintDocument15.DefaultPageSettings = PPrintSetting
                    PrintDocument16.DefaultPageSettings = PPrintSetting
                    ' PrintDocument17 gets settings only when ConditionTable(1) is 2; PrintDocument18
                    ' gets them in both cases.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = PPrintSetting
                        PrintDocument18.DefaultPageSettings = PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = PPrintSetting
                    End If
                    PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            ' When ConditionTable(4) is not 1, PrintDocument19 keeps whatever page settings it
            ' already had.
            If ConditionTable(1) = 3 Then
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting
                    PrintDocument4.DefaultPageSettings = PPrintSetting
                    PrintDocument5.DefaultPageSettings = PPrintSetting
                    PrintDocument6.DefaultPageSettings = PPrintSetting
                    PrintDocument7.DefaultPageSettings = PPrintSetting
                    PrintDocument8.DefaultPageSettings = PPrintSetting
                    PrintDocument9.DefaultPageSettings = PPrintSetting
                    PrintDocument18.DefaultPageSettings = PPrintSetting
                    PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting
                    PrintDocument4.DefaultPageSettings = PPrintSetting
                    PrintDocument5.DefaultPageSettings = PPrintSetting
                    PrintDocument6.DefaultPageSettings = PPrintSetting
                    PrintDocument7.DefaultPageSettings = PPrintSetting
                    PrintDocument8.DefaultPageSettings = PPrintSetting
                    PrintDocument9.DefaultPageSettings = PPrintSetting
                    PrintDocument10.DefaultPageSettings = PPrintSetting
                    PrintDocument11.DefaultPageSettings = PPrintSetting
                    PrintDocument12.DefaultPageSettings = PPrintSetting
                    PrintDocument13.DefaultPageSettings = PPrintSetting
                    PrintDocument14.DefaultPageSettings = PPrintSetting
                    PrintDocument20.DefaultPageSettings = PPrintSetting
                    PrintDocument15.DefaultPageSettings = PPrintSetting
                    PrintDocument16.DefaultPageSettings = PPrintSetting
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = PPrintSetting
                        PrintDocument18.DefaultPageSettings = PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = PPrintSetting
                    End If
                    PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The item texts must match exactly, including the leading space on entries such as " 75%".
    ''' Any other text leaves the zoom unchanged. Zoom is a scale factor, so "150%" becomes 1.5.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        'ComboBox6の処理
        Select Case ComboBox6.Text
            ' "自動" turns AutoZoom on and leaves Zoom as it was. Each fixed percentage first turns
            ' AutoZoom off and then sets Zoom.
            Case "自動"
                PrintPreviewControl1.AutoZoom = True
            Case "500%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 5
            Case "200%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 2
            Case "150%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 1.5
            Case "100%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 1
            Case " 75%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.75
            Case " 50%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.5
            Case " 25%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.25
            Case " 10%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.1
        End Select
    End Sub

    ''' <summary>
    ''' The dialog result is not checked, so PageSet redraws the preview whether the user confirms
    ''' or cancels. The two Try blocks are separate, so a failure while showing the dialog still
    ''' lets the preview be rebuilt.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            FontDialog1.ShowEffects = True
            FontDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            PageSet()
            Me.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws only the outer frame. The dotted grid and its numbers are drawn separately by
    ''' GridLine.
    ''' </summary>
    Private Sub PrintArea(ByVal PA As System.Drawing.Graphics)
        With PA
            ' The frame is drawn only when WAKUSEN is 1; GridLeftX is its left x and GridTopY its top
            ' y.
            If WAKUSEN = 1 Then .DrawRectangle(Pens.Black, GridLeftX, GridTopY, GridWidthX, GridHeight)
        End With
    End Sub

    ''' <summary>
    ''' Draws a dotted reference grid inside the frame, with numbered columns and rows. Columns are
    ''' a fixed 20 units wide and labelled above the frame; rows are one FONTAP text line tall and
    ''' labelled to the left.
    ''' </summary>
    Private Sub GridLine(ByVal GL As System.Drawing.Graphics)
        With GL
            Dim P1 As Pen = New System.Drawing.Pen(System.Drawing.Color.Black)
            P1.Width = 0.2
            P1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            CountYB = 20 '1ブロックの幅
            ' Format with "##0" rounds the quotient to a whole-number string, which is converted
            ' back to a number on assignment. For example, GridWidthX 400 divided by 20 gives 20.
            CountYA = Format((GridWidthX / CountYB), "##0")   '総枚数
            ' The upper bound is evaluated once before the loop starts, so reusing CountYA as the
            ' counter still runs from 0 to the count computed above. A count of 20 draws 21 lines
            ' at offsets 0, 20, up to 400, the last lying on the frame's right edge.
            For CountYA = 0 To CountYA
                .DrawLine(P1, CountYA * CountYB + GridLeftX, GridTopY, CountYA * CountYB + GridLeftX, GridTopY + GridHeight)
                ' Each index is drawn one label height above the top edge, offset half a column to
                ' the right of its line.
                .DrawString(CountYA, FONTST, Brushes.Black, CountYA * CountYB + GridLeftX + CountYB / 2 - .MeasureString(CountYA, FONTST).Height / 2, GridTopY - .MeasureString(CountYA, FONTST).Height)
            Next
            ' The row height is the measured height of a sample heading in FONTAP, rounded to a
            ' whole number, so changing FONTAP changes the row spacing and the row count.
            CountXB = Format(.MeasureString("建設機械支持地盤の照査", FONTAP).Height, "##0") '1ブロックの幅
            ' Example: GridHeight 300 with a row height of 15 gives a count of 20, so 21
            ' horizontal lines are drawn.
            CountXA = Format((GridHeight / CountXB), "##0")   '総枚数
            For CountXA = 0 To CountXA
                .DrawLine(P1, GridLeftX, CountXA * CountXB + GridTopY, GridLeftX + GridWidthX, CountXA * CountXB + GridTopY)
                ' Each row number ends at the frame's left edge because its measured width is
                ' subtracted. It is centred vertically in the row below its line.
                .DrawString(CountXA, FONTST, Brushes.Black, GridLeftX - .MeasureString(CountXA, FONTST).Width, CountXA * CountXB + GridTopY + CountXB / 2 - .MeasureString(CountXA, FONTST).Height / 2)
            Next CountXA
            ' This pen is created on every call, so it is disposed here. Pens.Black is a shared
            ' stock pen and is never disposed.
            P1.Dispose()

        End With
    End Sub

    ''' <summary>
    ''' When CheckBoxA is checked, draws the DateTimePickerA value at the corner named in
    ''' ComboBoxA2. CheckBoxAU adds an underline and CheckBoxAB adds a box around the text.
    ''' </summary>
    Private Sub DateTime(ByVal DT As System.Drawing.Graphics)
        With DT
            ' Each corner case fills its own pair of entries, and a call uses only one pair. The
            ' array is local, so nothing carries over from one call to the next.
            Dim positions(0 To 9) As Integer
            ' With CheckBoxAS checked, the two NumericUpDown texts become an offset added to the
            ' computed anchor; otherwise the offset is zero.
            If CheckBoxAS.Checked Then
                PositionAX = NumericUpDownAX.Text
                PositionAY = NumericUpDownAY.Text
            Else
                PositionAX = 0
                PositionAY = 0
            End If
            If CheckBoxA.Checked Then
                Dim dateText As String
                ' An empty selection is handled exactly like "右上", so the top right is the
                ' default. Text that matches no case draws nothing.
                Select Case ComboBoxA2.Text
                    Case ""
                        ' The x anchor is the right margin line, PAPERSIZEWIDTH - RightMargin, and
                        ' y is three line heights above the frame top. For example, a line height
                        ' of 12 places the date 36 above GridTopY before the offset is added. The
                        ' line height is measured from the picker value, not from the formatted
                        ' text.
                        positions(0) = PAPERSIZEWIDTH - RightMargin + PositionAX
                        positions(1) = GridTopY - .MeasureString(DateTimePickerA.Value, FONTA).Height * 3 + PositionAY
                        ' An empty ComboBoxA1 falls back to the year-month-day pattern shown. Any
                        ' other text is passed to Format as a custom pattern.
                        If ComboBoxA1.Text = "" Then
                            dateText = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            dateText = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If
                        .DrawString(dateText, FONTA, Brushes.Black, positions(0), positions(1), stringFormat02)
                        ' In the right-hand cases, the underline and the box reach leftward from
                        ' the anchor by the measured text width. The underline lies one text
                        ' height below the anchor's y.
                        If CheckBoxAU.Checked Then .DrawLine(Pens.Black, positions(0) - .MeasureString(dateText, FONTA).Width, positions(1) + .MeasureString(dateText, FONTA).Height, positions(0), positions(1) + .MeasureString(dateText, FONTA).Height)
                        If CheckBoxAB.Checked Then .DrawRectangle(Pens.Black, positions(0) - .MeasureString(dateText, FONTA).Width, positions(1), .MeasureString(dateText, FONTA).Width, .MeasureString(dateText, FONTA).Height)
                    Case "右上"
                        positions(2) = PAPERSIZEWIDTH - RightMargin + PositionAX
                        positions(3) = GridTopY - .MeasureString(DateTimePickerA.Value, FONTA).Height * 3 + PositionAY
                        If ComboBoxA1.Text = "" Then
                            dateText = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            dateText = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If
                        .DrawString(dateText, FONTA, Brushes.Black, positions(2), positions(3), stringFormat02)
                        If CheckBoxAU.Checked Then .DrawLine(Pens.Black, positions(2) - .MeasureString(dateText, FONTA).Width, positions(3) + .MeasureString(dateText, FONTA).Height, positions(2), positions(3) + .MeasureString(dateText, FONTA).Height)
                        If CheckBoxAB.Checked Then .DrawRectangle(Pens.Black, positions(2) - .MeasureString(dateText, FONTA).Width, positions(3), .MeasureString(dateText, FONTA).Width, .MeasureString(dateText, FONTA).Height)
                    Case "左上"
                        ' The left corners anchor at the frame's left edge and use stringFormat03.
                        ' Their underline and box reach rightward from the anchor instead.
                        positions(4) = GridLeftX + PositionAX
                        positions(5) = GridTopY - .MeasureString(DateTimePickerA.Value, FONTA).Height * 3 + PositionAY
                        If ComboBoxA1.Text = "" Then
                            dateText = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            dateText = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If
                        .DrawString(dateText, FONTA, Brushes.Black, positions(4), positions(5), stringFormat03)
                        If CheckBoxAU.Checked Then .DrawLine(Pens.Black, positions(4), positions(5) + .MeasureString(dateText, FONTA).Height, positions(4) + .MeasureString(dateText, FONTA).Width, positions(5) + .MeasureString(dateText, FONTA).Height)
                        If CheckBoxAB.Checked Then .DrawRectangle(Pens.Black, positions(4), positions(5), .MeasureString(dateText, FONTA).Width, .MeasureString(dateText, FONTA).Height)
                    Case "右下"
                        positions(6) = PAPERSIZEWIDTH - RightMargin + PositionAX
                        ' Bottom corners place the date three line heights below the frame's lower
                        ' edge, GridTopY + GridHeight.
                        positions(7) = GridTopY + GridHeight + .MeasureString(DateTimePickerA.Value, FONTA).Height * 3 + PositionAY
                        If ComboBoxA1.Text = "" Then
                            dateText = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            dateText = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If
                        .DrawString(dateText, FONTA, Brushes.Black, positions(6), positions(7), stringFormat02)
                        If CheckBoxAU.Checked Then .DrawLine(Pens.Black, positions(6) - .MeasureString(dateText, FONTA).Width, positions(7) + .MeasureString(dateText, FONTA).Height, positions(6), positions(7) + .MeasureString(dateText, FONTA).Height)
                        If CheckBoxAB.Checked Then .DrawRectangle(Pens.Black, positions(6) - .MeasureString(dateText, FONTA).Width, positions(7), .MeasureString(dateText, FONTA).Width, .MeasureString(dateText, FONTA).Height)
                    Case "左下"
                        positions(8) = GridLeftX + PositionAX
                        ' Uses the same vertical offset below the frame as "右下", but anchors at
                        ' GridLeftX.
                        positions(9) = GridTopY + GridHeight + .MeasureString(DateTimePickerA.Value, FONTA).Height * 3 + PositionAY
                        If ComboBoxA1.Text = "" Then
                            dateText = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            dateText = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If
                        .DrawString(dateText, FONTA, Brushes.Black, positions(8), positions(9), stringFormat03)
                        If CheckBoxAU.Checked Then .DrawLine(Pens.Black, positions(8), positions(9) + .MeasureString(dateText, FONTA).Height, positions(8) + .MeasureString(dateText, FONTA).Width, positions(9) + .MeasureString(dateText, FONTA).Height)
                        If CheckBoxAB.Checked Then .DrawRectangle(Pens.Black, positions(8), positions(9), .MeasureString(dateText, FONTA).Width, .MeasureString(dateText, FONTA).Height)
                End Select
            End If
        End With
    End Sub

End Class
