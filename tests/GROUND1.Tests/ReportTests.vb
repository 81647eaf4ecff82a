Imports System.Drawing.Printing

Public Class ReportTests

    ''' <summary>The pages that the document draws, as the preview renders them.</summary>
    Private Shared Function Render(doc As PrintDocument) As PreviewPageInfo()
        doc.PrintController = New PreviewPrintController()
        doc.Print()
        Return CType(doc.PrintController, PreviewPrintController).GetPreviewPageInfo()
    End Function

    Private Shared Function Png(page As PreviewPageInfo) As Byte()
        Dim stream As New IO.MemoryStream()
        page.Image.Save(stream, Drawing.Imaging.ImageFormat.Png)
        Return stream.ToArray()
    End Function

    ''' <summary>The first pixel row of the page that changes when PrintLines(k) is left blank: the row that prints it.</summary>
    Private Shared Function RowOf(doc As PrintDocument, k As Integer) As Integer
        Dim shown = CType(Render(doc)(0).Image, Drawing.Bitmap)
        Dim kept = PrintLines(k)
        PrintLines(k) = ""
        Dim blank = CType(Render(doc)(0).Image, Drawing.Bitmap)
        PrintLines(k) = kept
        Return Enumerable.Range(0, shown.Height).First(Function(y) Enumerable.Range(0, shown.Width).Any(Function(x) shown.GetPixel(x, y) <> blank.GetPixel(x, y)))
    End Function

    <Fact>
    Public Sub EveryPageOfTheReportRendersWithTheStoredValues()
        Project.Prepare(2)
        ' Started from another folder, as from a shortcut: the figures are still found beside the exe.
        IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
        Dim pages As New List(Of Integer)
        Dim count As Integer, landscape As Boolean, rows As Integer() = Nothing, changed As New List(Of Integer)
        Project.EnterGround(New Flow()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).Button107.PerformClick()) _
            .On("Form9:", Sub(f) DirectCast(f, Form9).Button901.PerformClick()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem12.PerformClick()) _
            .On("GOPRI:", Sub(f)
                              Dim report = DirectCast(f, GOPRI)
                              count = report.ListBox1.Items.Cast(Of String)().Where(Function(s) s.Contains(":")).Max(Function(s) CInt(s.Split(":"c)(0)))
                              For page = 1 To count
                                  report.NumericUpDown1.Value = page
                                  Dim shown = Render(report.PrintPreviewControl1.Document)
                                  pages.Add(shown.Length)
                                  ' A page draws the same whatever page was drawn before it.
                                  If Not Png(shown(0)).SequenceEqual(Png(Render(report.PrintPreviewControl1.Document)(0))) Then changed.Add(page)
                              Next
                          End Sub) _
            .On("GOPRI:", Sub(f)
                              Dim report = DirectCast(f, GOPRI)
                              ' The report is dated today.
                              Assert.Equal(Today, report.DateTimePickerA.Value.Date)
                              ' The contents item of §1.4 shows page 4: Df2 in the embedment rows, Fsp after Fs and Sea.
                              report.ListBox1.SelectedItem = "  4:　4.地盤改良・根入れ長・安全率"
                              Dim doc = report.PrintPreviewControl1.Document
                              rows = {RowOf(doc, 33), RowOf(doc, 26), RowOf(doc, 27), RowOf(doc, 28)}
                              ' A click on the preview gives the page documents the form's page settings.
                              Dim settings = CType(GetType(GOPRI).GetField("PPrintSetting", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(report), PageSettings)
                              settings.Landscape = True
                              GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(report.PrintPreviewControl1, {EventArgs.Empty})
                              landscape = report.PrintDocument17.DefaultPageSettings.Landscape
                              report.Button2.PerformClick()
                          End Sub) _
            .On("Form1:", Sub(f) Assert.True(f.Visible)) _
            .Run(Sub() Call New Form1().ShowDialog())
        Assert.Empty(changed)
        Assert.True(landscape)
        Assert.True(rows(0) < rows(1) AndAlso rows(1) < rows(2) AndAlso rows(2) < rows(3), String.Join(" ", rows))
        Assert.Equal(19, count)
        Assert.Equal(count, pages.Count)
        Assert.All(pages, Sub(n) Assert.True(n >= 1))
        Assert.Equal("596.148", PrintLines(499).Trim())
    End Sub
End Class
