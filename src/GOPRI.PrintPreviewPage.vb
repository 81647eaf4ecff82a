Imports System.Drawing.Printing
Imports System.Management
Imports System.Drawing.Imaging
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mono's preview leaves its own print controller on the documents it drew, so a print after
    ''' a preview would go to the preview again: the documents get the printer's controller back,
    ''' not wrapped in a status dialog, so that the next preview puts its own in place again.
    ''' </summary>
    Private Sub PRINTERSET()
        ' The array names PrintDocument1 to PrintDocument20. Those are all the documents that
        ' Button1_Click and Button4_Click print, so each of them gets a fresh controller. A
        ' document left out of this list would keep whatever controller it last had.
        For Each doc As PrintDocument In {PrintDocument1, PrintDocument2, PrintDocument3, PrintDocument4, PrintDocument5, PrintDocument6, PrintDocument7, PrintDocument8, PrintDocument9, PrintDocument10, PrintDocument11, PrintDocument12, PrintDocument13, PrintDocument14, PrintDocument15, PrintDocument16, PrintDocument17, PrintDocument18, PrintDocument19, PrintDocument20}
            ' StandardPrintController sends pages straight to the printer with no progress dialog.
            ' Each document gets its own new instance on every call, so no controller object is
            ' shared between documents.
            doc.PrintController = New StandardPrintController()
        Next
    End Sub

    ''' <summary>
    ''' Prints one page of the report per click. The page is NumericUpDown1.Value, and ConditionTable(4)
    ''' and ConditionTable(1) pick which of six page-to-document tables applies. BPNON always gets the
    ''' page number, never the number in the PrintDocument name, so the two differ wherever a table
    ''' skips or reorders documents. Every branch works the same way: assign BPNON, call Print on
    ''' one document, and turn any exception into the same warning. A click that matches no table or
    ''' case leaves everything as it was and shows nothing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' This runs before the page number is read, so the controllers are reset even on a click
        ' whose page matches no case and prints nothing. For ConditionTable(1) = 1, 2 or 3, each
        ' page here gives the same document and the same BPNON that Button1_Click assigns to that
        ' document in its full run. For example, PrintDocument18 gets BPNON 11, 20, 19, 10, 19 or
        ' 18, depending on the table, in both handlers.
        Call PRINTERSET()
        ' ConditionTable(4) = 1 selects the tables that put PrintDocument19 on page 3 and push
        ' PrintDocument3 onward back by one page. Any other value selects the tables where low
        ' page numbers equal the document numbers.
        If ConditionTable(4) = 1 Then
            ' Page counts in this half: ConditionTable(1) = 3 gives 11 pages, 2 gives 20, and every
            ' other value, including 0 and 1, gives 19.
            If ConditionTable(1) = 3 Then
                ' Value - 1 makes the cases zero-based, so page 1 is Case 0 and page 11 is Case
                ' 10. Value is Decimal, so a fractional value, or any page past 11 in this table,
                ' matches no case and the click prints nothing with no warning.
                Select Case NumericUpDown1.Value - 1
                    ' None of the six Select blocks has a Case Else, so a page with no matching
                    ' Case falls through to End Select and End Sub. Page 1 is PrintDocument1 with
                    ' BPNON 1 in all six tables, so a value of 1 prints the same page whenever
                    ' ConditionTable(4) and ConditionTable(1) select a table at all.
                    Case 0
                        ' Each Case has its own Try. A failure on one page is reported, and then
                        ' the handler reaches End Select and returns, because a click never goes
                        ' on to a second page.
                        Try
                            ' BPNON is set before Print because Print raises its print events
                            ' before it returns. Anything reached from those events therefore sees
                            ' this page's value, not the one left by the previous click.
                            BPNON = 1
                            ' Print runs the whole job on this thread. An exception thrown while
                            ' the page is being produced surfaces here just like one from the
                            ' printer or its settings.
                            PrintDocument1.Print()
                        Catch ex As Exception
                            ' Both branches show the same warning, so any exception, whatever its
                            ' Err.Number, is reported as the printer being switched off or not
                            ' connected.
                            If Err.Number = 482 Then
                                ' The text joins the fixed code ErrorNo=999 and the printer
                                ' message with vbCrLf, so the box shows them on two lines. MsgBox
                                ' is modal, so the click handler waits here until the user closes
                                ' the box.
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    ' Page 2 is PrintDocument2 with BPNON 2 in every table. The tables first
                    ' differ at page 3.
                    Case 1
                        Try
                            BPNON = 2
                            ' Each click calls Print on exactly one document, so it makes at most
                            ' one print job. Neighbouring pages are not sent and must be printed
                            ' by further clicks with other NumericUpDown1 values.
                            PrintDocument2.Print()
                        Catch ex As Exception
                            ' Inside this Catch, Err is filled from the caught exception, so
                            ' Err.Number reflects the failure raised by PrintDocument2.Print.
                            ' Either outcome of the test leads to the same text.
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    ' Page 3 in this table is PrintDocument19, not PrintDocument3. PrintDocument3
                    ' to PrintDocument9 follow on pages 4 to 10.
                    Case 2
                        Try
                            BPNON = 3
                            ' BPNON 3 goes with PrintDocument19 here. Button1_Click also assigns
                            ' BPNON 3 before printing PrintDocument19 when ConditionTable(4) = 1,
                            ' so a page reprinted alone gets the value it had in the full run.
                            PrintDocument19.Print()
                        Catch ex As Exception

                            ' On failure only the message box runs, and BPNON keeps the value
                            ' assigned above.
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    ' This Catch has no Err.Number test, but it shows the same two-line warning as
                    ' the Cases that have one. The difference in structure does not change what
                    ' the user sees.
                    Case 3
                        Try
                            BPNON = 4
                            ' For PrintDocument3 to PrintDocument9 in this table, BPNON is one
                            ' above the document number. For example, page 7 prints PrintDocument6
                            ' with BPNON 7.
                            PrintDocument3.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            ' Page 5 (Case 4) prints PrintDocument4 with BPNON 5. In the
                            ' ConditionTable(4) <> 1 tables, page 5 prints PrintDocument5 instead.
                            PrintDocument4.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            ' Page 6 prints PrintDocument5. BPNON 6 is also what Button1_Click
                            ' assigns before printing PrintDocument5 when ConditionTable(4) = 1.
                            PrintDocument5.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            ' A NumericUpDown1 value of 7 reaches here: 7 - 1 = 6, so Case 6
                            ' prints PrintDocument6 with BPNON 7.
                            PrintDocument6.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            PrintDocument7.Print()

                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            ' Page 9 is PrintDocument8 here. Under ConditionTable(4) <> 1, page 9
                            ' is PrintDocument9, so the same page number prints different
                            ' documents in the two halves.
                            PrintDocument8.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 9
                        Try
                            BPNON = 10
                            ' Page 10 is PrintDocument9. After it, for ConditionTable(1) = 3, this
                            ' half places PrintDocument18 at page 11 and the other half places it
                            ' at page 10.
                            PrintDocument9.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    ' PrintDocument18 is the last page. PrintDocument10 to PrintDocument17 and
                    ' PrintDocument20 are never printed from this table.
                    Case 10
                        Try
                            BPNON = 11
                            ' BPNON 11 with PrintDocument18 is seven below the document number.
                            ' Ten pages come before it here: PrintDocument1, PrintDocument2,
                            ' PrintDocument19 and PrintDocument3 to PrintDocument9.
                            PrintDocument18.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                End Select

            ElseIf ConditionTable(1) = 2 Then
                ' Twenty pages, Cases 0 to 19. Pages 1 to 10 match the ConditionTable(1) = 3 table.
                ' From page 11 on, this table continues with PrintDocument10 instead of ending on
                ' PrintDocument18.
                Select Case NumericUpDown1.Value - 1
                    ' A NumericUpDown1 value of 1 gives Case 0. A value of 0, if the control
                    ' allows it, gives -1 and matches no case in this or any other table, so
                    ' nothing prints and no message appears.
                    Case 0
                        Try
                            BPNON = 1
                            PrintDocument1.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 1
                        Try
                            BPNON = 2
                            PrintDocument2.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 2
                        Try
                            BPNON = 3
                            ' PrintDocument19 is page 3 in all three ConditionTable(4) = 1 tables.
                            ' No table prints it when ConditionTable(4) has any other value.
                            PrintDocument19.Print()
                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 3
                        Try
                            BPNON = 4
                            ' From PrintDocument3 to PrintDocument9, this table repeats the
                            ' ConditionTable(1) = 3 table case for case, and so does the table
                            ' below. A change to one of these pages has to be repeated in all
                            ' three to keep them aligned.
                            PrintDocument3.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            PrintDocument4.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            PrintDocument5.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            PrintDocument6.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            ' A value of 8 gives 8 - 1 = 7, so Case 7 prints PrintDocument7 with
                            ' BPNON 8.
                            PrintDocument7.Print()

                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            PrintDocument8.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 9
                        Try
                            BPNON = 10
                            ' Page 10 prints PrintDocument9 with BPNON 10. It is the last page
                            ' that the 11-page and 20-page tables of this half share.
                            PrintDocument9.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 10
                        Try
                            BPNON = 11
                            ' From here to page 15, BPNON stays one above the document number. For
                            ' example, page 13 prints PrintDocument12.
                            PrintDocument10.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 11
                        Try
                            BPNON = 12
                            PrintDocument11.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 12
                        Try
                            BPNON = 13
                            PrintDocument12.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 13
                        Try
                            BPNON = 14
                            PrintDocument13.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 14
                        Try
                            BPNON = 15
                            ' PrintDocument14 on page 15 is the last page where BPNON is the
                            ' document number plus one. After PrintDocument20 the offset becomes
                            ' two, so PrintDocument15 is on page 17.
                            PrintDocument14.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    ' PrintDocument20 is inserted as page 16, between PrintDocument14 on page 15
                    ' and PrintDocument15 on page 17.
                    Case 15
                        Try
                            BPNON = 16
                            ' BPNON 16 is four below the number of PrintDocument20. The pages on
                            ' either side get values above their numbers: PrintDocument14 gets 15
                            ' and PrintDocument15 gets 17.
                            PrintDocument20.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 16
                        Try
                            BPNON = 17
                            ' PrintDocument15 to PrintDocument17 take pages 17 to 19, each with
                            ' BPNON two above its document number.
                            PrintDocument15.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 17
                        Try
                            BPNON = 18
                            PrintDocument16.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 18
                        Try
                            BPNON = 19
                            ' Only two tables print PrintDocument17: this one and the
                            ' ConditionTable(4) <> 1, ConditionTable(1) = 2 table. The other four
                            ' never send it.
                            PrintDocument17.Print()


                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    ' PrintDocument18 is the last page in every table. Here it is page 20, the
                    ' highest page number any table accepts.
                    Case 19
                        Try
                            BPNON = 20
                            ' A NumericUpDown1 value of 21 or more gives Case 20 or above, matches
                            ' nothing, and prints nothing.
                            PrintDocument18.Print()
                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                End Select

            Else
                ' Reached for any ConditionTable(1) other than 3 or 2. This table matches the
                ' ConditionTable(1) = 2 table up to page 18, then stops at 19 pages. PrintDocument17
                ' is left out, and page 19 prints PrintDocument18.
                Select Case NumericUpDown1.Value - 1
                    ' Button1_Click prints only its first page when ConditionTable(4) = 1 and
                    ' ConditionTable(1) is not 1, 2 or 3. Here such values, 0 included, reach this
                    ' 19-page table and can print any of its pages.
                    Case 0
                        Try
                            BPNON = 1
                            PrintDocument1.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 1
                        Try
                            BPNON = 2
                            PrintDocument2.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 2
                        Try
                            BPNON = 3
                            ' Even when ConditionTable(1) is 0 or another value outside 2 and 3,
                            ' PrintDocument19 is page 3 here. Page 3 is therefore the same in all
                            ' three tables of this half.
                            PrintDocument19.Print()
                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 3
                        Try
                            BPNON = 4
                            ' Page 4 prints PrintDocument3. Pages 4 to 10 are identical in all
                            ' three ConditionTable(4) = 1 tables.
                            PrintDocument3.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            PrintDocument4.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            PrintDocument5.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            PrintDocument6.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            PrintDocument7.Print()

                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            PrintDocument8.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 9
                        Try
                            BPNON = 10
                            PrintDocument9.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 10
                        Try
                            BPNON = 11
                            ' Page 11 prints PrintDocument10, as in the 20-page table. Only the
                            ' 11-page table puts a different document, PrintDocument18, on page
                            ' 11.
                            PrintDocument10.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 11
                        Try
                            BPNON = 12
                            PrintDocument11.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 12
                        Try
                            BPNON = 13
                            PrintDocument12.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 13
                        Try
                            BPNON = 14
                            PrintDocument13.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If

                        End Try
                    Case 14
                        Try
                            BPNON = 15
                            PrintDocument14.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 15
                        Try
                            BPNON = 16
                            ' PrintDocument20 again lands on page 16 with BPNON 16, because this
                            ' table shares pages 1 to 18 with the 20-page table.
                            PrintDocument20.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 16
                        Try
                            BPNON = 17
                            PrintDocument15.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 17
                        Try
                            BPNON = 18
                            ' Page 18 is PrintDocument16, the last page this table shares with the
                            ' 20-page table.
                            PrintDocument16.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 18
                        Try
                            BPNON = 19
                            ' Page 19 here is PrintDocument18. In the ConditionTable(1) = 2 table,
                            ' page 19 is PrintDocument17.
                            PrintDocument18.Print()

                        Catch ex As Exception

                            ' A value of 20 prints PrintDocument18 in the 20-page table but
                            ' matches no case here. The same NumericUpDown1 setting can therefore
                            ' print under one ConditionTable(1) value and do nothing under
                            ' another.
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                End Select

            End If
        Else
            ' With ConditionTable(4) not 1 there is no PrintDocument19 page, and only ConditionTable(1)
            ' values 3, 2 and 1 have a table. Any other value makes the click do nothing.
            If ConditionTable(1) = 3 Then

                ' Ten pages, Cases 0 to 9. Pages 1 to 9 print PrintDocument1 to PrintDocument9, so
                ' BPNON equals the document number there. Page 10 jumps to PrintDocument18.
                Select Case NumericUpDown1.Value - 1
                    ' In this ten-page table, BPNON and the document number are equal for pages 1
                    ' to 9, so BPNON 1 goes with PrintDocument1 as in the other five tables.
                    Case 0
                        Try
                            BPNON = 1
                            PrintDocument1.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 1
                        Try
                            BPNON = 2
                            PrintDocument2.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    ' Page 3 is PrintDocument3 here, but PrintDocument19 when ConditionTable(4) = 1.
                    ' Every later document sits one page earlier in this half.
                    Case 2
                        Try
                            BPNON = 3
                            PrintDocument3.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 3
                        Try
                            BPNON = 4
                            ' Page 4 prints PrintDocument4 here but PrintDocument3 when
                            ' ConditionTable(4) = 1. This is the one-page shift caused by the
                            ' PrintDocument19 page.
                            PrintDocument4.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            PrintDocument5.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            PrintDocument6.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            PrintDocument7.Print()

                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            PrintDocument8.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            ' Page 9, PrintDocument9, is the last page on which this table and the
                            ' two longer tables of this half agree. Those two go on to
                            ' PrintDocument10 at page 10.
                            PrintDocument9.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try
                    ' Page 10 is PrintDocument18, so BPNON = 10 goes with document 18.
                    ' PrintDocument10 to PrintDocument17 and PrintDocument20 are never printed
                    ' from this table.
                    Case 9
                        Try
                            BPNON = 10
                            ' BPNON 10 is the lowest value PrintDocument18 gets in any of the six
                            ' tables. The others give it 11, 18, 19 or 20.
                            PrintDocument18.Print()

                        Catch ex As Exception

                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)

                        End Try

                End Select

            ElseIf ConditionTable(1) = 2 Then
                ' Nineteen pages, Cases 0 to 18. Pages 1 to 14 print PrintDocument1 to
                ' PrintDocument14. Page 15 is PrintDocument20, then PrintDocument15 to
                ' PrintDocument18 fill pages 16 to 19.
                Select Case NumericUpDown1.Value - 1
                    ' A value of 1 gives Case 0, as in the ten-page table. The two tables print
                    ' the same documents up to page 9 and split at page 10.
                    Case 0
                        Try
                            BPNON = 1
                            PrintDocument1.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 1
                        Try
                            BPNON = 2
                            PrintDocument2.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try

                    Case 2
                        Try
                            BPNON = 3
                            PrintDocument3.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 3
                        Try
                            BPNON = 4
                            PrintDocument4.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            PrintDocument5.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            PrintDocument6.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            PrintDocument7.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            PrintDocument8.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            PrintDocument9.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 9
                        Try
                            BPNON = 10
                            ' Page 10 prints PrintDocument10 with BPNON 10. That is one page
                            ' earlier than in the ConditionTable(4) = 1 tables, where
                            ' PrintDocument10 is page 11.
                            PrintDocument10.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 10
                        Try
                            BPNON = 11
                            PrintDocument11.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 11
                        Try
                            BPNON = 12
                            PrintDocument12.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 12
                        Try
                            BPNON = 13
                            PrintDocument13.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 13
                        Try
                            BPNON = 14
                            ' Page 14 prints PrintDocument14, the last page in this table where
                            ' BPNON equals the document number.
                            PrintDocument14.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    ' PrintDocument20 lands on page 15 here, one page earlier than with
                    ' ConditionTable(4) = 1, because no PrintDocument19 page comes before it.
                    Case 14
                        Try
                            BPNON = 15
                            PrintDocument20.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 15
                        Try
                            BPNON = 16
                            ' After PrintDocument20, BPNON runs one above the document number:
                            ' PrintDocument15 gets 16, PrintDocument16 gets 17, PrintDocument17
                            ' gets 18 and PrintDocument18 gets 19.
                            PrintDocument15.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 16
                        Try
                            BPNON = 17
                            PrintDocument16.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 17
                        Try
                            BPNON = 18
                            ' In this half of the handler, PrintDocument17 is printed only when
                            ' ConditionTable(1) = 2. The ten-page and 18-page tables never reach
                            ' it.
                            PrintDocument17.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 18
                        Try
                            BPNON = 19
                            ' Page 19 is the last page of this table. A value of 20 matches
                            ' nothing here, although the 20-page table of the other half accepts
                            ' it.
                            PrintDocument18.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                End Select

            ElseIf ConditionTable(1) = 1 Then
                ' Eighteen pages, Cases 0 to 17. This table matches the ConditionTable(1) = 2 table
                ' through page 17. PrintDocument17 is left out, and page 18 prints
                ' PrintDocument18.
                Select Case NumericUpDown1.Value - 1
                    Case 0
                        Try
                            BPNON = 1
                            PrintDocument1.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 1
                        Try
                            BPNON = 2
                            PrintDocument2.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try

                    Case 2
                        Try
                            BPNON = 3
                            ' Page 3 prints PrintDocument3 with BPNON 3. With ConditionTable(4) =
                            ' 1, the same page number prints PrintDocument19 instead.
                            PrintDocument3.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 3
                        Try
                            BPNON = 4
                            PrintDocument4.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 4
                        Try
                            BPNON = 5
                            PrintDocument5.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 5
                        Try
                            BPNON = 6
                            PrintDocument6.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 6
                        Try
                            BPNON = 7
                            PrintDocument7.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 7
                        Try
                            BPNON = 8
                            PrintDocument8.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 8
                        Try
                            BPNON = 9
                            PrintDocument9.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 9
                        Try
                            BPNON = 10
                            ' Page 10 prints PrintDocument10, as in the 19-page table of this
                            ' half.
                            PrintDocument10.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 10
                        Try
                            BPNON = 11
                            PrintDocument11.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 11
                        Try
                            BPNON = 12
                            PrintDocument12.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 12
                        Try
                            BPNON = 13
                            PrintDocument13.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 13
                        Try
                            BPNON = 14
                            PrintDocument14.Print()
                        Catch ex As Exception
                            If Err.Number = 482 Then
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            Else
                                MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                            End If
                        End Try
                    Case 14
                        Try
                            BPNON = 15
                            ' PrintDocument20 is page 15 with BPNON 15, the same as in the 19-page
                            ' table of this half. The two tables part only at page 18.
                            PrintDocument20.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 15
                        Try
                            BPNON = 16
                            PrintDocument15.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    Case 16
                        Try
                            BPNON = 17
                            PrintDocument16.Print()
                        Catch ex As Exception
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                    ' Page 18 is PrintDocument18 here but PrintDocument17 when ConditionTable(1) = 2.
                    ' A page 19 matches no case in this table.
                    Case 17
                        Try
                            BPNON = 18
                            ' This is the only table in which the BPNON given to PrintDocument18
                            ' equals its document number.
                            PrintDocument18.Print()
                        Catch ex As Exception
                            ' A failure on this last page shows the warning, and then the handler
                            ' returns with BPNON still at 18.
                            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                        End Try
                End Select

            End If
        End If

    End Sub
End Class
