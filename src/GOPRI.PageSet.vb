Imports System.Drawing.Printing
Imports System.Management
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the page chosen in NumericUpDown1 in the preview control. Two selectors decide which
    ''' document backs each page number: ConditionTable(4) and ConditionTable(1). Together they give six
    ''' page-to-document tables of different lengths. With ConditionTable(4) = 1, ConditionTable(1) values
    ''' 3, 2 and 1 offer 11, 20 and 19 pages. Otherwise they offer 10, 19 and 18 pages. A page
    ''' number past the end of the active table is ignored, and no message is shown.
    ''' </summary>
    Private Sub PageSet()
        ' ConditionTable(4) = 1 selects the tables in which PrintDocument19 is inserted as page 3,
        ' which pushes PrintDocument3 and the documents after it one page later. Every other value
        ' of ConditionTable(4), including 0, uses the Else tables, where pages 1 to 9 map straight to
        ' PrintDocument1 to PrintDocument9. The same page number can therefore show different
        ' documents: page 5 is PrintDocument4 here and PrintDocument5 in the Else tables.
        If ConditionTable(4) = 1 Then
            ' ConditionTable(1) fixes how many pages the table offers. A value other than 1, 2 or 3
            ' matches no branch, so the method ends without touching BPNON, the Document or the
            ' preview.
            If ConditionTable(1) = 3 Then
                ' The spinner is one-based and the cases are zero-based, so Value - 1 picks the
                ' case, and every case stores Value itself back into BPNON. For example, Value 3
                ' runs Case 2 and sets BPNON = 3. Value is a Decimal, so some values match no
                ' case: a value with a fractional part, or any value above the last case of the
                ' active table. In that case BPNON, the Document and the preview all keep their
                ' previous state.
                Select Case NumericUpDown1.Value - 1
                    ' PageSet is Private, so only members of GOPRI can call it, whether they sit
                    ' in this file or another part of the partial class. Case 0 matches only when
                    ' Value is exactly 1. Value 0 gives a selector of -1, and a negative Value
                    ' gives a lower number still. No table has a negative case, so such values
                    ' leave BPNON, the Document and the preview as they were, just like a value
                    ' past the end of the table.
                    Case 0

                        ' Only the page number, the Document assignment and Me.Show sit inside the
                        ' Try. If the assignment or Show throws, BPNON already holds the new page
                        ' number while the control may still hold the previous document.
                        Try
                            ' BPNON is written before the document is assigned and before the
                            ' preview is invalidated. Any code that reads it while the preview
                            ' pages are generated therefore already sees the new page number.
                            BPNON = 1
                            ' The same PrintDocument instance can stand behind different page
                            ' numbers depending on the active table. For example, PrintDocument18
                            ' is page 11, 20, 19, 10, 19 or 18 across the six tables.
                            PrintPreviewControl1.Document = PrintDocument1
                            ' Show makes the form visible if it is hidden. When the form is
                            ' already on screen it has no further effect, so it can run on every
                            ' page change.
                            Me.Show()
                        Catch ex As Exception
                            ' Only the exception message is reported. Execution then falls through
                            ' to the refresh lines below, so the preview is redrawn with whatever
                            ' document the control holds after the failure.
                            MessageBox.Show(ex.Message)
                        End Try
                        ' InvalidatePreview makes the control regenerate its pages from the
                        ' current Document, which raises that document's print events again. It
                        ' runs after the assignment so that the newly chosen document is the one
                        ' rendered. It sits outside the Try so that a refresh still happens after
                        ' an error.
                        PrintPreviewControl1.InvalidatePreview()
                        ' The control is made visible on each page change, so a preview hidden
                        ' elsewhere reappears once a page is chosen. The parentheses after Visible
                        ' do not make this a method call; it is an ordinary property assignment.
                        PrintPreviewControl1.Visible() = True
                        ' One column keeps a single preview page across the control's width.
                        PrintPreviewControl1.Columns = 1
                    ' Pages 1 and 2 show PrintDocument1 and PrintDocument2 in all six tables.
                    ' Changing ConditionTable(4) or ConditionTable(1) therefore never changes what
                    ' Value 1 or Value 2 displays, and the tables first differ at page 3.
                    Case 1

                        Try
                            ' In every case of every table BPNON receives the same number as
                            ' Value. After any matched case it holds the one-based page number,
                            ' which equals the document number only on some pages. Here both are
                            ' 2; in this table they part at page 3, where BPNON is 3 but
                            ' PrintDocument19 is shown.
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            ' Show is inside the Try, so an exception it throws is reported by the
                            ' message below and does not leave PageSet. The refresh lines after
                            ' End Try still run.
                            Me.Show()
                        Catch ex As Exception
                            ' MessageBox.Show is modal and returns only after the user closes the
                            ' message. InvalidatePreview below therefore runs after that, not
                            ' while the message is open.
                            MessageBox.Show(ex.Message)
                        End Try
                        ' InvalidatePreview, the Visible assignment and the Columns assignment sit
                        ' outside the Try. An exception from any of them is not handled here and
                        ' passes to the code that called PageSet.
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        ' Columns accepts values of 1 or more and throws
                        ' ArgumentOutOfRangeException below 1. The literal 1 is within that range,
                        ' which matters here because nothing around this line would catch such an
                        ' exception.
                        PrintPreviewControl1.Columns = 1
                    ' Value 3 lands here. PrintDocument19 is assigned only in Case 2 of the three
                    ' ConditionTable(4) = 1 tables, and no Else table refers to it.
                    ' PrintDocument19 can therefore be shown only while ConditionTable(4) = 1.
                    Case 2

                        Try
                            ' From this case on, BPNON and the shown document number diverge:
                            ' BPNON is 3 while the control holds PrintDocument19. Working out the
                            ' document from BPNON alone also needs ConditionTable(4) and
                            ' ConditionTable(1). For example, BPNON 4 means PrintDocument3 here
                            ' but PrintDocument4 when ConditionTable(4) is not 1.
                            BPNON = 3
                            ' From page 3 on, this table runs one document number behind the page
                            ' number. Page 3 is PrintDocument19, page 4 is PrintDocument3, and
                            ' page 10 is PrintDocument9.
                            PrintPreviewControl1.Document = PrintDocument19
                            ' The first time the form is shown, Show raises its Load event before
                            ' the form appears. Later calls do not raise Load again.
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        ' Visible = True makes the control visible only within the form. If the
                        ' form itself were hidden, the control would still not appear on screen;
                        ' Me.Show in the Try above covers that case.
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1

                    ' Value 4 runs this case. PrintDocument3 to PrintDocument9 each sit one page
                    ' later in all three ConditionTable(4) = 1 tables than in all three Else
                    ' tables. For example, PrintDocument3 is page 4 here but page 3 there, and
                    ' PrintDocument9 is page 10 here but page 9 there. Toggling ConditionTable(4)
                    ' moves these documents by one page while the spinner keeps the same Value.
                    Case 3

                        Try
                            BPNON = 4
                            ' Page 4 shows PrintDocument3 because PrintDocument19 took the third
                            ' slot.
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1

                    Case 4

                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            ' If this case's Document assignment fails, the message appears with
                            ' BPNON already 5. The refresh below then redraws whichever document
                            ' the control held before, for example PrintDocument3 if the user came
                            ' from page 4.
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1

                    Case 5

                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 10 is the last page of this table that keeps the one-number lag behind
                    ' the page. One more page remains after it.
                    Case 9
                        Try
                            BPNON = 10
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Case 10 is the last case here, so Value 11 is the highest page with any
                    ' effect while ConditionTable(1) = 3 and ConditionTable(4) = 1.
                    ' PrintDocument10 appears only in the tables with ConditionTable(1) = 1 or 2,
                    ' in either group, and never with 3.
                    Case 10
                        Try
                            BPNON = 11
                            ' Page 11 is the last page of this table and shows PrintDocument18.
                            ' PrintDocument10 to PrintDocument17 cannot be reached when
                            ' ConditionTable(1) = 3 and ConditionTable(4) = 1.
                            PrintPreviewControl1.Document = PrintDocument18
                            ' Show does not block. It returns at once, so the remaining steps run
                            ' right after the form is displayed, not after it closes.
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                End Select
            ElseIf ConditionTable(1) = 2 Then
                ' Twenty pages. Pages 1 to 15 follow the shifted order with PrintDocument19 as
                ' page 3, so page 11 is PrintDocument10 and page 15 is PrintDocument14. A Value
                ' above 20 matches no case.
                Select Case NumericUpDown1.Value - 1
                    ' ConditionTable(4) and ConditionTable(1) are read afresh on every call.
                    ' Changing either of them leaves the previously chosen document in the preview
                    ' until PageSet runs again. This table is used only when ConditionTable(1) is
                    ' exactly 2, after the test for 3 has failed.
                    Case 0
                        Try
                            BPNON = 1
                            PrintPreviewControl1.Document = PrintDocument1
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        ' Choosing the same Value twice assigns the same document again, and this
                        ' line still regenerates the preview. The page is therefore redrawn even
                        ' when nothing changed.
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 1
                        Try
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Cases 0 to 9 of this table match cases 0 to 9 of the ConditionTable(1) = 3
                    ' table one for one, so Value 1 to 10 show the same documents in both. They
                    ' part at Value 11, where that table ends with PrintDocument18 and this one
                    ' goes on with PrintDocument10.
                    Case 2
                        Try
                            BPNON = 3
                            ' Same inserted third page as in the ConditionTable(1) = 3 table.
                            PrintPreviewControl1.Document = PrintDocument19
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 3
                        Try
                            BPNON = 4
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 4
                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 5
                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 9
                        Try
                            BPNON = 10
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 11 shows PrintDocument10 here. Within the ConditionTable(4) = 1 group,
                    ' page 11 is the first page whose document depends on ConditionTable(1): it is
                    ' PrintDocument18 for 3 and PrintDocument10 for 2 and 1.
                    Case 10
                        Try
                            BPNON = 11
                            PrintPreviewControl1.Document = PrintDocument10
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 12 shows PrintDocument11 here. In the Else table with
                    ' ConditionTable(1) = 2, Value 12 shows PrintDocument12, so the one-number lag
                    ' from the inserted third page still holds at this page.
                    Case 11
                        Try
                            BPNON = 12
                            PrintPreviewControl1.Document = PrintDocument11
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 12
                        Try
                            BPNON = 13
                            PrintPreviewControl1.Document = PrintDocument12
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 13
                        Try
                            BPNON = 14
                            PrintPreviewControl1.Document = PrintDocument13
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 15 shows PrintDocument14, the last page on which this table keeps the
                    ' document one number behind the page. The same PrintDocument14 is page 14 in
                    ' both Else tables with ConditionTable(1) of 1 or 2.
                    Case 14
                        Try
                            BPNON = 15
                            PrintPreviewControl1.Document = PrintDocument14
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Cases 15 to 17 hold PrintDocument20, PrintDocument15 and PrintDocument16 in
                    ' that order in all four tables whose ConditionTable(1) is 1 or 2. In the Else
                    ' group the same run starts one case earlier, at Case 14.
                    Case 15
                        Try
                            ' BPNON becomes 16 while the control gets PrintDocument20, the highest
                            ' document number used anywhere in PageSet. Page and document differ
                            ' by four here.
                            BPNON = 16
                            ' Page 16 takes PrintDocument20, and pages 17 to 19 then take
                            ' PrintDocument15 to PrintDocument17. From here the page number no
                            ' longer follows the document names.
                            PrintPreviewControl1.Document = PrintDocument20
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 16
                        Try
                            BPNON = 17
                            PrintPreviewControl1.Document = PrintDocument15
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 17
                        Try
                            BPNON = 18
                            PrintPreviewControl1.Document = PrintDocument16
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 19 shows PrintDocument17. Only this table and the Else table with
                    ' ConditionTable(1) = 2 ever assign PrintDocument17; with ConditionTable(1) =
                    ' 1 or 3 it cannot be shown.
                    Case 18
                        Try
                            BPNON = 19
                            PrintPreviewControl1.Document = PrintDocument17
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Case 19 is the highest case anywhere in PageSet. Value 20 therefore has an
                    ' effect only with ConditionTable(4) = 1 and ConditionTable(1) = 2; with any
                    ' other pair it leaves everything unchanged.
                    Case 19
                        Try
                            BPNON = 20
                            ' Page 20, the last one here, shows PrintDocument18.
                            PrintPreviewControl1.Document = PrintDocument18
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                End Select
            ElseIf ConditionTable(1) = 1 Then
                ' Nineteen pages. This table is identical to the ConditionTable(1) = 2 table up to
                ' page 18, which is PrintDocument16. A Value above 19 matches no case.
                Select Case NumericUpDown1.Value - 1
                    ' For Value 1 to 18 this table shows exactly what the ConditionTable(1) = 2
                    ' table above shows. Value 19 differs, with PrintDocument18 here against
                    ' PrintDocument17 there, and Value 20 matches a case only there.
                    Case 0
                        Try
                            BPNON = 1
                            PrintPreviewControl1.Document = PrintDocument1
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 1
                        Try
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 3 gives PrintDocument19 here as well. All three tables of this group
                    ' share the inserted third page and the one-number lag that follows it.
                    Case 2
                        Try
                            BPNON = 3
                            PrintPreviewControl1.Document = PrintDocument19
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 3
                        Try
                            BPNON = 4
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 4
                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 5
                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 9
                        Try
                            BPNON = 10
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 11 gives PrintDocument10, as in the ConditionTable(1) = 2 table. The
                    ' ConditionTable(1) = 3 table shows PrintDocument18 for the same Value.
                    Case 10
                        Try
                            BPNON = 11
                            PrintPreviewControl1.Document = PrintDocument10
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 11
                        Try
                            BPNON = 12
                            PrintPreviewControl1.Document = PrintDocument11
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 12
                        Try
                            BPNON = 13
                            PrintPreviewControl1.Document = PrintDocument12
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 13
                        Try
                            BPNON = 14
                            PrintPreviewControl1.Document = PrintDocument13
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 14
                        Try
                            BPNON = 15
                            PrintPreviewControl1.Document = PrintDocument14
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 15
                        Try
                            BPNON = 16
                            ' Page 16 takes PrintDocument20 here as well.
                            PrintPreviewControl1.Document = PrintDocument20
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 17 shows PrintDocument15. For Value 17 and Value 18 the page runs two
                    ' numbers ahead of the document, and then the last case jumps to
                    ' PrintDocument18.
                    Case 16
                        Try
                            BPNON = 17
                            PrintPreviewControl1.Document = PrintDocument15
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 17
                        Try
                            BPNON = 18
                            PrintPreviewControl1.Document = PrintDocument16
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 19 runs this final case: BPNON becomes 19 and the control gets
                    ' PrintDocument18. Value 20 matches nothing in this table.
                    Case 18
                        Try
                            BPNON = 19
                            ' Page 19 is the last page and shows PrintDocument18. PrintDocument17
                            ' cannot be reached in this layout.
                            PrintPreviewControl1.Document = PrintDocument18
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                End Select
            End If
        Else
            ' These tables have no PrintDocument19, and pages 1 to 9 map directly to
            ' PrintDocument1 to PrintDocument9. With ConditionTable(1) = 3 there are ten pages. As
            ' above, a ConditionTable(1) value other than 1, 2 or 3 leaves everything unchanged.
            If ConditionTable(1) = 3 Then
                ' The Select Case expression is evaluated once, so NumericUpDown1.Value is read a
                ' single time per call however many cases follow. Only selectors 0 to 9 match in
                ' this table, so Value 1 to 10 are the usable pages and Value 11 or more leaves
                ' the preview unchanged.
                Select Case NumericUpDown1.Value - 1
                    ' With no inserted third page, BPNON and the document number agree in this
                    ' table from page 1 through page 9. They part only at page 10.
                    Case 0
                        Try
                            BPNON = 1
                            PrintPreviewControl1.Document = PrintDocument1
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 1
                        Try
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 2
                        Try
                            BPNON = 3
                            ' Page 3 is PrintDocument3 here, not PrintDocument19 as in the
                            ' ConditionTable(4) = 1 tables.
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 4 shows PrintDocument4 here, and each page from 4 to 9 in this table
                    ' shows a document one number higher than the same page in the
                    ' ConditionTable(4) = 1 tables. Page 10 differs completely: PrintDocument18
                    ' here, PrintDocument9 there.
                    Case 3
                        Try
                            BPNON = 4
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 4
                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 5
                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 9 shows PrintDocument9, the last page in this table where page and
                    ' document agree. The same document is page 10 in each ConditionTable(4) = 1
                    ' table.
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 9
                        Try
                            ' BPNON 10 pairs with PrintDocument18 here, while page 10 in each
                            ' ConditionTable(4) = 1 table pairs with PrintDocument9. The same
                            ' BPNON value therefore names different documents in the two groups.
                            BPNON = 10
                            ' Page 10, the last page here, shows PrintDocument18. PrintDocument10
                            ' to PrintDocument17 cannot be reached in this layout.
                            PrintPreviewControl1.Document = PrintDocument18
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                End Select
            ElseIf ConditionTable(1) = 2 Then
                ' Nineteen pages. Pages 1 to 14 map directly to PrintDocument1 to PrintDocument14.
                ' This table is one page shorter than the ConditionTable(4) = 1 table of the same type
                ' because it has no inserted third page.
                Select Case NumericUpDown1.Value - 1
                    ' Value 1 to 17 select the same documents here as in the ConditionTable(1) = 1
                    ' table that follows. Value 18 shows PrintDocument17 here but PrintDocument18
                    ' there, and Value 19 matches a case only here.
                    Case 0
                        Try
                            BPNON = 1
                            PrintPreviewControl1.Document = PrintDocument1
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 1
                        Try
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 2
                        Try
                            BPNON = 3
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 3
                        Try
                            BPNON = 4
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 4
                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 5
                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 10 shows PrintDocument10. Across all tables PrintDocument10 is page 11
                    ' when ConditionTable(4) = 1 and page 10 otherwise, and it is never shown when
                    ' ConditionTable(1) = 3.
                    Case 9
                        Try
                            BPNON = 10
                            PrintPreviewControl1.Document = PrintDocument10
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 10
                        Try
                            BPNON = 11
                            PrintPreviewControl1.Document = PrintDocument11
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 11
                        Try
                            BPNON = 12
                            PrintPreviewControl1.Document = PrintDocument12
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 12
                        Try
                            BPNON = 13
                            PrintPreviewControl1.Document = PrintDocument13
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 14 shows PrintDocument14, the last page here on which page and
                    ' document agree. In the ConditionTable(4) = 1 tables with ConditionTable(1)
                    ' of 1 or 2, the same document is page 15.
                    Case 13
                        Try
                            BPNON = 14
                            PrintPreviewControl1.Document = PrintDocument14
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 14
                        Try
                            BPNON = 15
                            ' Page 15 takes PrintDocument20, and pages 16 to 18 then take
                            ' PrintDocument15 to PrintDocument17. This is the same run as pages 16
                            ' to 19 of the ConditionTable(4) = 1 table, one page earlier.
                            PrintPreviewControl1.Document = PrintDocument20
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 16 shows PrintDocument15. From Case 15 to Case 17 the document is
                    ' Value - 1, so Value 18 gives PrintDocument17. This is the only Else table
                    ' that can show PrintDocument17.
                    Case 15
                        Try
                            BPNON = 16
                            PrintPreviewControl1.Document = PrintDocument15
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 16
                        Try
                            BPNON = 17
                            PrintPreviewControl1.Document = PrintDocument16
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 17
                        Try
                            BPNON = 18
                            PrintPreviewControl1.Document = PrintDocument17
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 19 is the highest page here. Value 20, which the ConditionTable(4) = 1
                    ' table with ConditionTable(1) = 2 accepts, matches no case in this table.
                    Case 18
                        Try
                            BPNON = 19
                            ' Page 19, the last one, shows PrintDocument18.
                            PrintPreviewControl1.Document = PrintDocument18
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                End Select
            ElseIf ConditionTable(1) = 1 Then
                ' Eighteen pages. This table matches the ConditionTable(1) = 2 table of this group up
                ' to page 17, which is PrintDocument16. A Value above 18 matches no case.
                Select Case NumericUpDown1.Value - 1
                    ' Each Else table is one page shorter than the ConditionTable(4) = 1 table
                    ' with the same ConditionTable(1): 10 against 11, 19 against 20, and here 18
                    ' against 19. In each pair the difference is the page that shows
                    ' PrintDocument19.
                    Case 0
                        Try
                            BPNON = 1
                            PrintPreviewControl1.Document = PrintDocument1
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 1
                        Try
                            BPNON = 2
                            PrintPreviewControl1.Document = PrintDocument2
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 2
                        Try
                            BPNON = 3
                            PrintPreviewControl1.Document = PrintDocument3
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 3
                        Try
                            BPNON = 4
                            PrintPreviewControl1.Document = PrintDocument4
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 4
                        Try
                            BPNON = 5
                            PrintPreviewControl1.Document = PrintDocument5
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 5
                        Try
                            BPNON = 6
                            PrintPreviewControl1.Document = PrintDocument6
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 6
                        Try
                            BPNON = 7
                            PrintPreviewControl1.Document = PrintDocument7
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 7
                        Try
                            BPNON = 8
                            PrintPreviewControl1.Document = PrintDocument8
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 8
                        Try
                            BPNON = 9
                            PrintPreviewControl1.Document = PrintDocument9
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 10 shows PrintDocument10, as in the ConditionTable(1) = 2 table of
                    ' this group. With ConditionTable(1) = 3, the same Value shows PrintDocument18
                    ' instead.
                    Case 9
                        Try
                            BPNON = 10
                            PrintPreviewControl1.Document = PrintDocument10
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 10
                        Try
                            BPNON = 11
                            PrintPreviewControl1.Document = PrintDocument11
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 11
                        Try
                            BPNON = 12
                            PrintPreviewControl1.Document = PrintDocument12
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 12
                        Try
                            BPNON = 13
                            PrintPreviewControl1.Document = PrintDocument13
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 13
                        Try
                            BPNON = 14
                            PrintPreviewControl1.Document = PrintDocument14
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 15 runs this case. BPNON becomes 15 while the control gets
                    ' PrintDocument20, so page and document differ by five here, by one for Value
                    ' 16 and 17, and not at all for Value 18.
                    Case 14
                        Try
                            BPNON = 15
                            ' Page 15 takes PrintDocument20 and page 16 takes PrintDocument15, as
                            ' in the other table of this group.
                            PrintPreviewControl1.Document = PrintDocument20
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    Case 15
                        Try
                            BPNON = 16
                            PrintPreviewControl1.Document = PrintDocument15
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 17 shows PrintDocument16. The table then skips PrintDocument17 and
                    ' ends on PrintDocument18.
                    Case 16
                        Try
                            BPNON = 17
                            PrintPreviewControl1.Document = PrintDocument16
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        PrintPreviewControl1.Columns = 1
                    ' Value 18 is the highest Value that matches here. Value 19, which the
                    ' ConditionTable(1) = 2 table of this group accepts, leaves BPNON, the
                    ' Document and the preview unchanged in this table.
                    Case 17
                        Try
                            BPNON = 18
                            ' Page 18, the last one, shows PrintDocument18. PrintDocument17 cannot
                            ' be reached in this layout.
                            PrintPreviewControl1.Document = PrintDocument18
                            Me.Show()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        PrintPreviewControl1.InvalidatePreview()
                        PrintPreviewControl1.Visible() = True
                        ' Columns is set after InvalidatePreview and outside the Try. A failure
                        ' inside the Try therefore does not skip this assignment.
                        PrintPreviewControl1.Columns = 1
                End Select
            End If

        End If

    End Sub
End Class
