Imports System.Drawing.Printing

Public Class ReportTests

    <Fact>
    Public Sub EveryPageOfTheReportRendersWithTheStoredValues()
        Project.Prepare(2)
        Dim pages As New List(Of Integer)
        Dim count As Integer, landscape As Boolean
        Project.EnterGround(New Flow()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).Button107.PerformClick()) _
            .On("Form9:", Sub(f) DirectCast(f, Form9).Button901.PerformClick()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).MenuItem12.PerformClick()) _
            .On("GOPRI:", Sub(f)
                              Dim report = DirectCast(f, GOPRI)
                              count = report.ListBox1.Items.Cast(Of String)().Where(Function(s) s.Contains(":")).Max(Function(s) CInt(s.Split(":"c)(0)))
                              For page = 1 To count
                                  report.NumericUpDown1.Value = page
                                  Dim doc = report.PrintPreviewControl1.Document
                                  doc.PrintController = New PreviewPrintController()
                                  doc.Print()
                                  pages.Add(CType(doc.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
                              Next
                              ' A click on the preview gives the page documents the form's page settings.
                              Dim settings = CType(GetType(GOPRI).GetField("PPrintSetting", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(report), PageSettings)
                              settings.Landscape = True
                              GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(report.PrintPreviewControl1, {EventArgs.Empty})
                              landscape = report.PrintDocument17.DefaultPageSettings.Landscape
                              report.Button2.PerformClick()
                          End Sub) _
            .On("Form1:", Sub(f) Assert.True(f.Visible)) _
            .Run(Sub() Call New Form1().ShowDialog())
        Assert.True(landscape)
        Assert.Equal(19, count)
        Assert.Equal(count, pages.Count)
        Assert.All(pages, Sub(n) Assert.True(n >= 1))
        Assert.Equal("596.148", PrintLines(499).Trim())
    End Sub
End Class
