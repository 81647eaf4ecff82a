''' <summary>
''' Checks that printing from the report preview queues exactly one job on the default printer. Jobs
''' counts the lpstat lines before and after. Meanwhile the Flow script prints with Button4, changes
''' the page and expects the preview to stay open.
''' </summary>
Public Class PrintTests

    Private Shared Function Jobs() As Integer
        Dim p = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        ' Each nonempty output line is one job, so jobs already queued from earlier runs are
        ' counted too, and only the difference is asserted.
        Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub ThePreviewPageGoesToTheDefaultPrinterAndTheNextPageIsPreviewed()
        Project.Prepare(3)
        Dim before = Jobs()
        Project.EnterGround(New Flow()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem12.PerformClick()) _
            .On("GOPRI:", Sub(f) DirectCast(f, GOPRI).Button4.PerformClick()) _
            .On("GOPRI:", Sub(f)
                              ' After a print, a page change is previewed again, not printed.
                              DirectCast(f, GOPRI).NumericUpDown1.Value = 2
                              DirectCast(f, GOPRI).PrintPreviewControl1.Refresh()
                          End Sub) _
            .On("GOPRI:", Sub(f) Assert.True(f.Visible)) _
            .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal(before + 1, Jobs())
    End Sub
End Class
