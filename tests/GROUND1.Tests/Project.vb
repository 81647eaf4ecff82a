''' <summary>
''' A project as the input screens leave it: the basic data and a truck crane on plates written
''' where Form2 and Form3 write them, and the ground of the hand calculation entered through
''' Form5 as Form1 opens it.
''' </summary>
Public Module Project

    Public Sub Prepare(method As Integer, Optional load As Double = 60)
        Flow.Fresh()
        ' ConditionTable(k) is record k + 3: machine 2 (truck crane), improvement method, B, L, P, i, PB, PL, B', L'
        For Each pair In {({0, 2}), ({1, method}), ({6, 0.9}), ({7, 5}), ({8, load}), ({9, 0.2}), ({12, 1.5}), ({13, 6}), ({16, 1.5}), ({17, 6})}
            Put(pair(0) + 3, pair(1))
        Next
        NEWF = 999999 : NEW2 = 9999 : NEW3 = 9999 : NEW5 = 9999
    End Sub

    Public Sub Put(record As Integer, value As Double)
        Dim n = FreeFile()
        FileOpen(n, Flow.Working, OpenMode.Random)
        FilePut(n, value, record)
        FileClose(n)
    End Sub

    Public Function Rec(record As Integer, Optional file As String = Nothing) As Double
        Dim value As Double
        Dim n = FreeFile()
        FileOpen(n, If(file, Flow.Working), OpenMode.Random)
        FileGet(n, value, record)
        FileClose(n)
        Return value
    End Function

    ''' <summary>Two layers (clay over sand), then TW, H, qu, φ, ν, E, θ, Df, Df1, Df2, Fs, Sea, Fsp.</summary>
    Public Sub Fill(f As Form5, Optional c1 As Double = 30)
        f.TextBox501.Text = "2"
        Dim rows = {New Double() {1, 2, 16, 6, 0, c1, 0.4, 5000}, New Double() {5, 1, 18, 8, 30, 0, 0.3, 20000}}
        For i = 0 To 1
            For c = 0 To 7
                f.Layer(i, c).Text = CStr(rows(i)(c))
            Next
        Next
        Dim values = {1.0, 1.5, 300, 0, 0.25, 50000, 30, 0.5, 0.5, 1.5, 3, 0.05, 1.0}
        For k = 0 To 12
            Dim box = Flow.Find(Of TextBox)(f, "TextBox" & (502 + k))
            If box.Enabled Then box.Text = CStr(values(k))
        Next
    End Sub

    Public Function EnterGround(ui As Flow, Optional c1 As Double = 30) As Flow
        Return ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button103.PerformClick()) _
                 .On("Form5:", Sub(f)
                                   Fill(DirectCast(f, Form5), c1)
                                   DirectCast(f, Form5).Button501.PerformClick()
                               End Sub) _
                 .Answer("入力終了ＯＫ", DialogResult.Yes)
    End Function
End Module
