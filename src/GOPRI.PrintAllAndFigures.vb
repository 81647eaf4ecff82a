' Prints the full report and draws its figures with GDI+. The button handler prints a first
' document to check the printer, then prints a fixed run of PrintDocument objects picked by
' ConditionTable(4) and ConditionTable(1), giving each a running number in BPNON. The drawing
' routines each take a Graphics and share form-level state: the origin PLANX/PLANY, the scale
' SSCALE, the coordinate tables XCoords/YCoords, counts held in ConditionTable and the font
' FONTAP. PLAN and POINT turn model coordinates into page points by adding to PLANX and
' subtracting from PLANY. The VIEW routines load image files and place them under a scale
' transform chosen from VIEWSCALE.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the report one document at a time. The page list depends on ConditionTable(4), which
    ''' decides whether a contents page is added, and on ConditionTable(1), which picks the set of
    ''' pages.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' PRINTERSET runs once, before any Print call, so whatever it prepares is in place for the
        ' first document and for all that follow.
        Call PRINTERSET()

        ' Only this first print sits inside Try, so it serves as the printer check: if it throws,
        ' the message is shown and Exit Sub ends the run before any other document. Exceptions
        ' from the later Print calls are not caught here.
        Try
            ' BPNON is assigned just before each Print call, and Print raises that document's
            ' print events before it returns. Each document therefore sees its own position in the
            ' run, so keep every assignment paired with its call.
            BPNON = 1
            Call PrintDocument1.Print()        '終了ｺﾝﾄﾛｰﾙﾘｽト
        Catch
            MsgBox("ErrorNo=999" + vbCrLf + "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation, Title:=Nothing)
            Exit Sub
        End Try

        ' When ConditionTable(4) = 1, the CONTENTS page (PrintDocument19) is added third. Every later
        ' BPNON is therefore one higher than in the Else branch.
        If ConditionTable(4) = 1 Then
            ' ConditionTable(1) must be 1, 2 or 3. Any other value prints nothing beyond the first
            ' page.
            If ConditionTable(1) = 3 Then
                '目次
                BPNON = 2
                ' Set 3 prints eleven documents in total: the first page, the index, the contents
                ' page, documents 3 to 9, then PrintDocument18. Documents 10 to 17 and 20 are
                ' skipped.
                Call PrintDocument2.Print()
                'ＣＯＮＴＥＮＴＳ(JA07)
                BPNON = 3
                Call PrintDocument19.Print()
                'WELL(JA01)
                BPNON = 4
                Call PrintDocument3.Print()
                'CENTER(JA02)
                BPNON = 5
                Call PrintDocument4.Print()
                'POINT(JA03)
                BPNON = 6
                Call PrintDocument5.Print()
                '表　継ぎ目無(NO4-1-1)
                BPNON = 7
                Call PrintDocument6.Print()
                '列　継ぎ目無(NO4-1-2)
                BPNON = 8
                Call PrintDocument7.Print()
                '表と列　継ぎ目無(NO4-1-3)
                BPNON = 9
                Call PrintDocument8.Print()
                '継ぎ目（NO4-2）
                BPNON = 10
                Call PrintDocument9.Print()
                'SUII4(JA04)
                BPNON = 11
                Call PrintDocument18.Print()
            ElseIf ConditionTable(1) = 2 Then
                '目次
                BPNON = 2
                ' Set 2 is the longest run, numbered 1 to 20. Its first ten documents match set 3.
                ' It then adds 10 to 14, 20, 15, 16 and 17 before ending on PrintDocument18.
                Call PrintDocument2.Print()
                'ＣＯＮＴＥＮＴＳ(JA07)
                BPNON = 3
                Call PrintDocument19.Print()
                'WELL(JA01)
                BPNON = 4
                Call PrintDocument3.Print()
                'CENTER(JA02)
                BPNON = 5
                Call PrintDocument4.Print()
                'POINT(JA03)
                BPNON = 6
                Call PrintDocument5.Print()
                BPNON = 7
                Call PrintDocument6.Print()
                BPNON = 8
                Call PrintDocument7.Print()
                BPNON = 9
                Call PrintDocument8.Print()
                BPNON = 10
                Call PrintDocument9.Print()
                'SUII1(JA12)
                BPNON = 11
                Call PrintDocument10.Print()
                BPNON = 12
                Call PrintDocument11.Print()
                BPNON = 13
                Call PrintDocument12.Print()
                BPNON = 14
                Call PrintDocument13.Print()
                BPNON = 15
                Call PrintDocument14.Print()
                'SUII4(JA04)
                BPNON = 16
                ' PrintDocument20 is printed between 14 and 15, so the BPNON order does not follow
                ' the document numbers. When reordering, move each BPNON together with its own
                ' call.
                Call PrintDocument20.Print()

                BPNON = 17
                Call PrintDocument15.Print()
                '2.コンクリートの断面性能と荷重の組合せ（SUII1-2)
                BPNON = 18
                Call PrintDocument16.Print()
                '4.コンクリート・鉄筋の検討（SUII5-6）
                BPNON = 19
                Call PrintDocument17.Print()
                '8.三次元構造解析による変位量（SUII7-8）
                BPNON = 20
                Call PrintDocument18.Print()
            ElseIf ConditionTable(1) = 1 Then
                '目次
                BPNON = 2
                ' Set 1 matches set 2 except that PrintDocument17 is left out, so PrintDocument18
                ' gets BPNON 19 instead of 20.
                Call PrintDocument2.Print()
                'ＣＯＮＴＥＮＴＳ(JA07)
                BPNON = 3
                Call PrintDocument19.Print()
                'WELL(JA01)
                BPNON = 4
                Call PrintDocument3.Print()
                'CENTER(JA02)
                BPNON = 5
                Call PrintDocument4.Print()
                'POINT(JA03)
                BPNON = 6
                Call PrintDocument5.Print()
                BPNON = 7
                Call PrintDocument6.Print()
                BPNON = 8
                Call PrintDocument7.Print()
                BPNON = 9
                Call PrintDocument8.Print()
                BPNON = 10
                Call PrintDocument9.Print()
                'SUII1(JA12)
                BPNON = 11
                Call PrintDocument10.Print()
                BPNON = 12
                Call PrintDocument11.Print()
                BPNON = 13
                Call PrintDocument12.Print()
                BPNON = 14
                Call PrintDocument13.Print()
                BPNON = 15
                Call PrintDocument14.Print()
                'SUII4(JA04)
                BPNON = 16
                Call PrintDocument20.Print()

                BPNON = 17
                Call PrintDocument15.Print()
                '2.コンクリートの断面性能と荷重の組合せ（SUII1-2)
                BPNON = 18
                Call PrintDocument16.Print()
                'SUII7
                BPNON = 19
                Call PrintDocument18.Print()
            End If
        Else
            ' Without the contents page the same three sets are printed with PrintDocument19 left
            ' out, so each later BPNON is one lower. For example, PrintDocument3 is 3 here against
            ' 4 above, and set 2 ends at 19 instead of 20.
            If ConditionTable(1) = 3 Then
                '目次
                BPNON = 2
                Call PrintDocument2.Print()
                'WELL
                BPNON = 3
                Call PrintDocument3.Print()
                'CENTER
                BPNON = 4
                Call PrintDocument4.Print()
                'POINT
                BPNON = 5
                Call PrintDocument5.Print()
                BPNON = 6
                Call PrintDocument6.Print()
                BPNON = 7
                Call PrintDocument7.Print()
                BPNON = 8
                Call PrintDocument8.Print()
                BPNON = 9
                Call PrintDocument9.Print()
                BPNON = 10
                Call PrintDocument18.Print()
            ElseIf ConditionTable(1) = 2 Then
                '目次
                BPNON = 2
                Call PrintDocument2.Print()
                'WELL
                BPNON = 3
                Call PrintDocument3.Print()
                'CENTER
                BPNON = 4
                Call PrintDocument4.Print()
                'POINT
                BPNON = 5
                Call PrintDocument5.Print()
                BPNON = 6
                Call PrintDocument6.Print()
                BPNON = 7
                Call PrintDocument7.Print()
                BPNON = 8
                Call PrintDocument8.Print()
                BPNON = 9
                Call PrintDocument9.Print()
                'SUII
                BPNON = 10
                Call PrintDocument10.Print()
                BPNON = 11
                Call PrintDocument11.Print()
                BPNON = 12
                Call PrintDocument12.Print()
                BPNON = 13
                Call PrintDocument13.Print()
                BPNON = 14
                Call PrintDocument14.Print()

                BPNON = 15
                Call PrintDocument20.Print()
                BPNON = 16
                Call PrintDocument15.Print()
                BPNON = 17
                Call PrintDocument16.Print()
                BPNON = 18
                Call PrintDocument17.Print()
                '８．三次元構造解析
                BPNON = 19
                Call PrintDocument18.Print()
            ElseIf ConditionTable(1) = 1 Then
                '目次
                BPNON = 2
                Call PrintDocument2.Print()
                'WELL
                BPNON = 3
                Call PrintDocument3.Print()
                'CENTER
                BPNON = 4
                Call PrintDocument4.Print()
                'POINT
                BPNON = 5
                Call PrintDocument5.Print()
                BPNON = 6
                Call PrintDocument6.Print()
                BPNON = 7
                Call PrintDocument7.Print()
                BPNON = 8
                Call PrintDocument8.Print()
                BPNON = 9
                Call PrintDocument9.Print()
                'SUII
                BPNON = 10
                Call PrintDocument10.Print()
                BPNON = 11
                Call PrintDocument11.Print()
                BPNON = 12
                Call PrintDocument12.Print()
                BPNON = 13
                Call PrintDocument13.Print()
                BPNON = 14
                Call PrintDocument14.Print()

                BPNON = 15
                Call PrintDocument20.Print()
                BPNON = 16
                Call PrintDocument15.Print()
                BPNON = 17
                Call PrintDocument16.Print()
                'SUII7
                BPNON = 18
                Call PrintDocument18.Print()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the plan: dash-dot X and Y axes through the origin (PLANX, PLANY), then the
    ''' ConditionTable(5) vertices from row 0 of XCoords/YCoords as a closed outline, with each
    ''' vertex numbered and labelled with its coordinates.
    ''' </summary>
    Private Sub PLAN(ByVal PL As Graphics)

        ' GraphicsCALC holds no statements, so the drawing below uses PLANX, PLANY, PLANX1, PLANY1
        ' and SSCALE exactly as they were set beforehand.
        Call GraphicsCALC()

        Dim P As Pen
        P = New Pen(Color.Black)
        P.DashStyle = Drawing.Drawing2D.DashStyle.DashDot
        ' The X axis starts 4 units left of the origin and runs PLANX1 to the right. The Y axis
        ' runs PLANY1 upward and 4 below, so both axes extend slightly past the origin.
        PL.DrawLine(P, PLANX - 4, PLANY, PLANX + PLANX1, PLANY)
        PL.DrawLine(P, PLANX, PLANY - PLANY1, PLANX, PLANY + 4)
        PL.DrawString("X", FONTAP, Brushes.Black, PLANX + PLANX1 - 8, PLANY + 8)
        PL.DrawString("Y", FONTAP, Brushes.Black, PLANX - 12, PLANY - PLANY1 + 8)

        'GRAPHJUNBINO
        For I = 0 To ConditionTable(5) - 1
            ' x is added to PLANX but y is subtracted from PLANY, because page y grows downward.
            ' For example, PLANX = 100, PLANY = 300, SSCALE = 10 and vertex (2, 5) give the page
            ' point (120, 250).
            X1 = PLANX + XCoords(0, I) * SSCALE
            Y1 = PLANY - YCoords(0, I) * SSCALE
            ' The last vertex joins back to vertex 0, closing the outline. With a count of 1 the
            ' edge is a zero-length line to itself; with 0 the loop body never runs and only the
            ' axes appear.
            If I = ConditionTable(5) - 1 Then
                X2 = PLANX + XCoords(0, 0) * SSCALE
                Y2 = PLANY - YCoords(0, 0) * SSCALE
            Else
                X2 = PLANX + XCoords(0, I + 1) * SSCALE
                Y2 = PLANY - YCoords(0, I + 1) * SSCALE
            End If
            ' CStr adds no leading space, so vertex 1 at (2, 5) is labelled "1(2,5)", with the
            ' text's top-left corner at the vertex.
            TBNO = CStr(I + 1) + "(" + CStr(XCoords(0, I)) + "," + CStr(YCoords(0, I)) + ")"
            ' The vertex marker is a 6-by-6 ellipse centred on the point.
            PL.DrawEllipse(Pens.Black, X1 - 3, Y1 - 3, 6, 6)
            PL.DrawLine(Pens.Black, X1, Y1, X2, Y2)
            PL.DrawString(TBNO, FONTAP, Brushes.Black, X1, Y1)
        Next
        ' Only the dash-dot pen is created here, so it is the only one disposed. Pens.Black is a
        ' shared stock pen and must not be disposed.
        P.Dispose()

    End Sub

    Private Sub GraphicsCALC()
        'PlanScale 計算
    End Sub
    Private Sub GraphicsCALCSUII()
        'WellScale 計算

    End Sub
    Private Sub WELL(ByVal WL As Graphics)
        '井戸図

    End Sub
    Private Sub CENTER(ByVal CE As Graphics)
        '計算条件図

    End Sub
    Private Sub POINT(ByVal PT As Graphics)
        '重心図
        Dim g As Graphics
        g = PT

        ' Centre points come from row 2, and ConditionTable(16) is their count. Each is drawn as a
        ' circle of radius 6.
        For I = 0 To ConditionTable(16) - 1
            X1 = PLANX + XCoords(2, I) * SSCALE
            Y1 = PLANY - YCoords(2, I) * SSCALE
            g.DrawEllipse(Pens.Black, X1 - 6, Y1 - 6, 12, 12)

            '文字の座標
            If YCoords(2, I) = 0 Then
                Y2 = Y1 - 16
            Else
                Y2 = Y1 - 8
            End If

            ' Unlike CStr in PLAN, Str puts a leading space before non-negative numbers, so point
            ' 1 at (2, 0) becomes "No. 1 ( 2, 0)". The text starts 4 units right of the centre.
            TBNO = "No." + Str(I + 1) + " (" + Str(XCoords(2, I)) + "," + Str(YCoords(2, I)) + ")"
            g.DrawString(TBNO, FONTAP, Brushes.Black, X1 + 4, Y2)

        Next

        ' Clearing g only drops this local reference. The Graphics object belongs to the caller
        ' and is not disposed here.
        g = Nothing

    End Sub
    Private Sub DrawSuiiTable(ByVal SH As Graphics)
        '地盤推定
    End Sub
    Private Sub DrawSuii(ByVal SU As Graphics)
        '直接基礎
        '3・4世代
        '杭基礎
    End Sub
    Private Sub WELLRADIUS(ByVal WR As Graphics)
        '井戸半径
        '1世代
    End Sub
    Private Sub FUATU(ByVal FU As Graphics)
        '風圧
    End Sub
    Private Sub HIATU(ByVal HI As Graphics)
        '非常土圧
    End Sub
    Private Sub SENTENCE()
        '目次
    End Sub
    ''' <summary>
    ''' Draws the image named by GRAPPATH so that its top-left corner lands at (PLANX, PLANY) on the
    ''' page, while the image itself is shrunk by VIEWSCALE.
    ''' </summary>
    Private Sub VIEW1(ByVal VI1 As Graphics)
        '右画像

        Dim g As Graphics
        Dim D1 As Bitmap

        g = VI1

        ' Backslashes in the stored path are swapped for the platform separator before loading.
        ' The Bitmap keeps the file open until it is disposed below.
        D1 = New Bitmap(GRAPPATH.Replace("\", IO.Path.DirectorySeparatorChar))

        ' Any transform left on the Graphics by earlier drawing is cleared first, so the scales do
        ' not compound.
        g.ResetTransform()
        ' The position is divided by VIEWSCALE because the scale transform multiplies it back. For
        ' example, PLANX = 200 with VIEWSCALE = 0.25 gives 800, which is drawn at 800 × 0.25 =
        ' 200.
        PLANXX = PLANX / VIEWSCALE
        PLANYY = PLANY / VIEWSCALE

        ' Only the listed values set a scale, and each is compared for exact equality. Any other
        ' VIEWSCALE leaves the identity transform, so the image is drawn at full size at the
        ' divided position.
        If VIEWSCALE = 0.05 Then
            g.ScaleTransform(0.05, 0.05)
        ElseIf VIEWSCALE = 0.1 Then
            g.ScaleTransform(0.1, 0.1)
        ElseIf VIEWSCALE = 0.15 Then
            g.ScaleTransform(0.15, 0.15)
        ElseIf VIEWSCALE = 0.2 Then
            g.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            g.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            g.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            g.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            g.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            g.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            g.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            g.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            g.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            g.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            g.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            g.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1.0 Then
            g.ScaleTransform(1.0, 1.0)
        End If

        ' The transform is not reset after drawing, so anything drawn later on the same Graphics
        ' is scaled as well.
        g.DrawImage(D1, PLANXX, PLANYY)

        D1.Dispose()

        g = Nothing

    End Sub
    Private Sub VIEWHENKAN(ByVal VITEI As Graphics)
        '(旧)右画像
        Dim D1 As Bitmap
        D1 = New Bitmap(GRAPPATH.Replace("\", IO.Path.DirectorySeparatorChar))

        VITEI.ResetTransform()
        ' This variant always scales by 0.2 and does not divide the position, so the image lands
        ' at one fifth of PLANX and PLANY. For example, PLANX = 500 places it at 100.
        VITEI.ScaleTransform(0.2, 0.2)
        VITEI.DrawImage(D1, PLANX, PLANY)
        D1.Dispose()

    End Sub
    Private Sub VIEW0(ByVal VI0 As Graphics)
        '縮尺を決める

    End Sub
    Private Sub VIEW2(ByVal VI2 As Graphics)
        '左上画像表示オプション
        Dim g As Graphics
        Dim D2 As Bitmap

        g = VI2

        D2 = New Bitmap(GRAPPATHL.Replace("\", IO.Path.DirectorySeparatorChar))

        g.ResetTransform()
        ' Uses the same placement rule as VIEW1, but for the GRAPPATHL image at (PLANX1, PLANY1).
        ' PLAN uses these same fields as axis lengths, so changing them moves both.
        PLANXX1 = PLANX1 / VIEWSCALE
        PLANYY1 = PLANY1 / VIEWSCALE

        ' This list starts at 0.2, so VIEWSCALE values from 0.05 to 0.15, which VIEW1 does scale,
        ' leave this image unscaled.
        If VIEWSCALE = 0.2 Then
            g.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            g.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            g.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            g.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            g.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            g.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            g.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            g.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            g.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            g.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            g.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            g.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1.0 Then
            g.ScaleTransform(1.0, 1.0)
        End If

        g.DrawImage(D2, PLANXX1, PLANYY1)

        D2.Dispose()

        g = Nothing

    End Sub
    Private Sub VIEW3(ByVal VI3 As Graphics)
        '左下画像表示オプション
        Dim g As Graphics
        Dim D3 As Bitmap

        g = VI3

        D3 = New Bitmap(GRAPPATHR.Replace("\", IO.Path.DirectorySeparatorChar))

        g.ResetTransform()
        ' Uses the same rule for the GRAPPATHR image at (PLANX2, PLANY2), with the same 0.2 to 1.0
        ' scale list as VIEW2.
        PLANXX2 = PLANX2 / VIEWSCALE
        PLANYY2 = PLANY2 / VIEWSCALE

        If VIEWSCALE = 0.2 Then
            g.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            g.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            g.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            g.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            g.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            g.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            g.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            g.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            g.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            g.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            g.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            g.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1.0 Then
            g.ScaleTransform(1.0, 1.0)
        End If

        g.DrawImage(D3, PLANXX2, PLANYY2)

        D3.Dispose()

        g = Nothing

    End Sub

End Class
