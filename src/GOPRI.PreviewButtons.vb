Imports System
Imports System.Windows.Forms
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns to the main screen. A new Form1 is made on every click and shown modally, so this
    ''' handler does not return until that Form1 is closed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hidden first so the preview window does not stay on screen behind Form1 while Form1 is
        ' open.
        Me.Visible = False
        ' If this window was opened with ShowDialog, this result ends it only after the handler
        ' returns, which is after Form1 has been closed.
        DialogResult = Windows.Forms.DialogResult.OK

        ' frm exists only inside this handler, so each click builds a new Form1 and nothing from
        ' an earlier Form1 is reused or passed to the new one here.
        Dim frm As Form1 = New Form1
        ' No owner is passed and the value ShowDialog returns is discarded, so however Form1 is
        ' closed, this handler carries on the same way afterwards.
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reapplies PPrintSetting to the page documents of the current report, runs PageSet and shows
    ''' the window. It runs on a click on the form itself or on the preview. Button5, ButtonA and
    ''' ButtonB repeat the same four-way branch, so any change to which documents are listed has to
    ''' be made in all four handlers.
    ''' </summary>
    Private Sub GOPRI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, PrintPreviewControl1.Click
        ' Form data changes only one thing: PrintDocument19 is added to each list. Apart from
        ' that, the two outer branches assign the same documents.
        If ConditionTable(4) = 1 Then 'ONLY IF THERE IS DATA CONTAINED IN THE FORM DESIGN
            ' Value 3 uses the short list: PrintDocument1 to 9 and 18, plus 19 here, which makes
            ' 11 documents. Documents 10 to 17 and 20 are not touched on this path.
            If ConditionTable(1) = 3 Then
                ' The Try covers only the assignments, PageSet and Show. The two ConditionTable
                ' tests above sit outside it, so an exception while reading ConditionTable is not
                ' turned into a message box by this handler.
                Try

                    ' Each assignment stands alone, so their order matters only in one way. An
                    ' exception stops the list there, later documents are left unassigned, and
                    ' PageSet and Show are skipped. The lists run 1, 2, 19, 3 ... 14, 20, 15, 16
                    ' rather than in numeric order.
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    ' Each line reads Me.PPrintSetting again rather than a local copy, so every
                    ' listed document gets whatever that member gives at the moment of the click.
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    ' PrintDocument19 sits third, between PrintDocument2 and PrintDocument3. In
                    ' the list without form data, PrintDocument2 is followed directly by
                    ' PrintDocument3.
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting

                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting

                    ' Apart from 19, PrintDocument18 is the only document above 9 that value 3
                    ' assigns, and it is always the last assignment before PageSet.
                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    ' PageSet runs only after every listed document has been assigned.
                    Me.PageSet()


                    ' The click that runs this handler comes from the form or the preview, so the
                    ' window is already visible and Show leaves it as it is. The useful effect is
                    ' the rebuild done by PageSet.
                    Me.Show()
                Catch ex As Exception
                    ' A failure is only reported by message. Nothing is retried, and the documents
                    ' assigned before the failure keep their new settings.
                    MessageBox.Show(ex.Message)
                End Try
            Else
                ' Any other value uses the long list. With form data this is 1 to 16, 18, 19 and
                ' 20, which makes 19 documents, or 20 when value 2 also adds PrintDocument17.
                Try

                    ' Worked case: ConditionTable(4) = 1 and ConditionTable(1) = 0 comes here and
                    ' assigns 1 to 16, 19, 20 and 18, skipping PrintDocument17, for 19 documents.
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    ' PrintDocument20 comes between 14 and 15. If PrintDocument14's assignment
                    ' throws, 20 is left unassigned along with 15 onward.
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' Only PrintDocument17 depends on value 2. PrintDocument18 is assigned on both
                    ' sides.
                    If ConditionTable(1) = 2 Then
                        ' ConditionTable(1) is read a second time here. Since this is the Else
                        ' side of the value-3 test, only values other than 3 reach it, and exactly
                        ' 2 adds PrintDocument17.
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If
                    ' When ConditionTable(1) is not 2, PrintDocument17 is not touched, so PageSet
                    ' sees it with whatever settings it held before this click.
                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    ' Only ex.Message is shown, so the user sees neither the exception type nor
                    ' which document's assignment failed.
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            ' Without form data, value 3 assigns 10 documents: PrintDocument1 to 9 and 18.
            If ConditionTable(1) = 3 Then
                ' Any ConditionTable(4) other than exactly 1, for example 0, 2 or -1, comes to
                ' this side. The test is for equality with 1, not for non-zero.
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                ' Without form data, other values assign 1 to 16, 18 and 20, which makes 18
                ' documents, or 19 when value 2 adds PrintDocument17.
                Try
                    ' Worked case: ConditionTable(4) = 0 and ConditionTable(1) = 2 assigns 1 to
                    ' 16, with 20 between 14 and 15, then 17 and 18, for 19 documents.
                    ' PrintDocument19 keeps its earlier settings.
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' Only 2 adds PrintDocument17. Values such as 1 or 4 fall to the Else and
                    ' assign PrintDocument18 alone.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    ' This Catch also covers PageSet and Show, so a failure inside PageSet is
                    ' reported the same way as a failed assignment.
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Page number change: rebuilds with PageSet, then makes the preview control discard its
    ''' rendered pages and draw them again from the documents. Page settings are not reassigned
    ''' here, so the documents keep what the last handler gave them.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' PageSet runs here with no reassignment of page settings and outside any Try. An
        ' exception from it is not shown as a message box here, as it is in the click handlers.
        Me.PageSet()

        ' InvalidatePreview makes the control drop its rendered pages and print its document
        ' again. Without it, the preview keeps showing pages built before PageSet ran.
        ' NumericUpDown raises ValueChanged when Value is set in code too, so setting it from code
        ' also triggers this rebuild.
        Me.PrintPreviewControl1.InvalidatePreview()
    End Sub
    ''' <summary>
    ''' Opens the page setup for PPrintSetting, then reapplies it with the same branches and counts
    ''' as GOPRI_Click.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        ' This Try covers only the dialog. The branches below have their own Try blocks, so a
        ' dialog failure and a later assignment failure can each show a separate message on the
        ' same click.
        Try
            ' The dialog works on PPrintSetting itself, so the assignment lists below must run
            ' after it closes.
            PageSetupDialog1.PageSettings = Me.PPrintSetting
            ' The dialog result is not checked. The lists below run whether the user confirms or
            ' cancels.
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            ' A failure of the dialog is only reported. Execution continues, and the documents are
            ' still assigned the current PPrintSetting below.
            MessageBox.Show(ex.Message)
        End Try


        ' Same lists and counts as in GOPRI_Click. Keep the two in step.
        If ConditionTable(4) = 1 Then 'ONLY IF THERE IS DATA CONTAINED IN THE FORM DESIGN
            ' ConditionTable is read only after the dialog closes, so the branch taken depends on
            ' the values at that moment, not at the moment of the click.
            If ConditionTable(1) = 3 Then
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting

                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Me.PageSet()


                    ' Button5 sits on this window, so the window is already shown when it is
                    ' clicked. Show here does not open a second window.
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If
                    Me.PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            If ConditionTable(1) = 3 Then
                Try

                    ' Without form data and with value 3, the settings left by the dialog reach
                    ' only PrintDocument1 to 9 and 18. Documents 10 to 17, 19 and 20 keep older
                    ' settings until a long-list branch runs.
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Me.PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If
                    ' PageSet comes after both the dialog and all assignments, so it is the one
                    ' step in this handler that sees every listed document with the newly chosen
                    ' settings.
                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same reapplication as GOPRI_Click, run from ButtonA. Keep its lists in step with the other
    ''' three handlers.
    ''' </summary>
    Private Sub ButtonA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA.Click
        ' Unlike Button5, ButtonA opens no dialog, so the documents receive PPrintSetting exactly
        ' as it stands when the button is clicked.
        If ConditionTable(4) = 1 Then 'ONLY IF THERE IS DATA CONTAINED IN THE FORM DESIGN
            ' Value 3 is tested before value 2, so a value of 3 never reaches the test for 2, and
            ' PrintDocument17 is never assigned on the short-list path.
            If ConditionTable(1) = 3 Then
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting

                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Me.PageSet()


                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' Worked case: ConditionTable(4) = 1 and ConditionTable(1) = 2 reaches this
                    ' line after 18 assignments (1 to 16, 19 and 20), then adds 17 and 18, for 20
                    ' in total.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If
                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            ' ConditionTable is read again on every click, so a change to index 1 or 4 between
            ' clicks changes the list used at the next click.
            If ConditionTable(1) = 3 Then
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' Worked case: ConditionTable(4) = 0 and ConditionTable(1) = 1 takes the Else
                    ' of the value-3 test and then the Else below. It assigns 18 documents and
                    ' leaves PrintDocument17 and 19 as they were.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same reapplication as GOPRI_Click, run from ButtonB. Keep its lists in step with the other
    ''' three handlers.
    ''' </summary>
    Private Sub ButtonB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB.Click
        ' None of these handlers reads sender or e, so the result does not depend on which control
        ' raised the click.
        If ConditionTable(4) = 1 Then 'ONLY IF THERE IS DATA CONTAINED IN THE FORM DESIGN
            If ConditionTable(1) = 3 Then
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting

                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Me.PageSet()


                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument19.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' With form data, 19 and 20 are already set by this point, so on value 2
                    ' PrintDocument17 is the second-to-last assignment and PrintDocument18 the
                    ' last.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            ' In this half without form data, ButtonB never assigns PrintDocument19, whatever
            ' ConditionTable(1) holds.
            If ConditionTable(1) = 3 Then
                Try

                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument18.DefaultPageSettings = Me.PPrintSetting

                    Me.PageSet()

                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PrintDocument1.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument2.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument3.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument4.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument5.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument6.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument7.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument8.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument9.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument10.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument11.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument12.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument13.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument14.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument20.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument15.DefaultPageSettings = Me.PPrintSetting
                    PrintDocument16.DefaultPageSettings = Me.PPrintSetting
                    ' Value 3 cannot reach this test, because the outer If has already sent it to
                    ' the short list. The Else below therefore covers 0, 1, 4 and every other
                    ' value except 2 and 3.
                    If ConditionTable(1) = 2 Then
                        PrintDocument17.DefaultPageSettings = Me.PPrintSetting
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    Else
                        PrintDocument18.DefaultPageSettings = Me.PPrintSetting
                    End If

                    Me.PageSet()

                    ' When ButtonB is clicked the window is already visible, so the practical
                    ' result of this branch is the preview rebuilt by PageSet.
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

End Class
