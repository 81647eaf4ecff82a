Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the improved ground, as GENZIBAN checks the original ground: bearing capacity of the
    ''' improved layer (ImprovedGroundTable), its immediate settlement (ImprovedSettlementTable), the spread pressure
    ''' qdn on the lower ground and that ground's bearing capacity (LowerGroundTable 1..37), and for
    ''' 地盤改良 the punching check (LowerGroundTable 40..51). Runs after GENZIBAN, whose values
    ''' (ConditionTable(41..43) and the tables it read) it uses.
    ''' </summary>
    Private Sub KAIRYOUZIBAN()

        ' The improved-ground profile has up to 12 rows; GENZIBAN reads only 11 and ImprovedLayerBottomTable(0..9).
        filenum = FreeFile()
        FileOpen(filenum, Module1.savefile, OpenMode.Random)
        J = 250
        For I = 0 To 11
            For I1 = 0 To 6
                FileGet(filenum, Module1.ImprovedLayerTable(I, I1), J)
                J = J + 1
            Next
        Next
        For I = 0 To 11
            FileGet(filenum, Module1.ImprovedLayerBottomTable(I), I + 335)
        Next
        FileClose(filenum)

        ' 改良地盤の支持力 (ImprovedGroundTable, laid out as OriginalGroundTable)
        ' Pmax, Pmax', B' and L' are those GENZIBAN has just computed. The improved layer has no
        ' soil type of its own: its ζc is that of the ground it is made in.
        For Each I In {0, 1, 2, 5, 6, 26}
            ImprovedGroundTable(I) = OriginalGroundTable(I)
        Next
        ImprovedGroundTable(10) = ImprovedLayerTable(0, 1)
        ImprovedGroundTable(11) = ImprovedLayerTable(0, 2)
        ImprovedGroundTable(12) = ImprovedLayerTable(0, 3)
        ImprovedGroundTable(13) = ConditionTable(29)
        Call SIZIRYOKU(ImprovedGroundTable, 26, 27)
        If ImprovedGroundTable(1) > ImprovedGroundTable(4) Then
            ImprovedGroundTable(21) = 1
        Else
            ImprovedGroundTable(21) = 0
        End If

        ' 改良地盤の即時沈下量: row 0 of ImprovedLayerTable is the improved layer, ConditionTable(59) the row count.
        ImprovedGroundTable(30) = ConditionTable(13) / ConditionTable(12)
        ImprovedGroundTable(23) = SOKUJI(ImprovedSettlementTable, ImprovedLayerTable, ImprovedLayerBottomTable, ConditionTable(59) - 1, ImprovedGroundTable(30), ImprovedGroundTable(1))
        If ImprovedGroundTable(23) > ConditionTable(24) Then
            ImprovedGroundTable(22) = 1
        Else
            ImprovedGroundTable(22) = 0
        End If

        ' 下部地盤: the load spreads through the improved layer at θ onto Be × Le.
        LowerGroundTable(0) = ImprovedGroundTable(0)
        LowerGroundTable(1) = ImprovedGroundTable(1)
        LowerGroundTable(2) = 0
        LowerGroundTable(30) = ConditionTable(19)
        LowerGroundTable(31) = ImprovedGroundTable(5)
        LowerGroundTable(32) = ImprovedGroundTable(6)
        LowerGroundTable(33) = ConditionTable(22)
        D1 = Math.Tan(LowerGroundTable(33) * Math.PI / 180)
        LowerGroundTable(5) = Math.Round(LowerGroundTable(31) + 2 * LowerGroundTable(30) * D1, 3)
        LowerGroundTable(6) = Math.Round(LowerGroundTable(32) + 2 * LowerGroundTable(30) * D1, 3)
        LowerGroundTable(26) = Math.Round(LowerGroundTable(1) * LowerGroundTable(31) * LowerGroundTable(32) / (LowerGroundTable(5) * LowerGroundTable(6)), 3)
        D2 = 0
        For I = 0 To ConditionTable(55)
            D2 = D2 + LayerInImprovementTable(I, 4)
        Next
        LowerGroundTable(34) = Math.Round(D2, 3)
        LowerGroundTable(27) = LowerGroundTable(34)
        LowerGroundTable(29) = Math.Round(LowerGroundTable(26) + LowerGroundTable(27), 3)

        ' The lower ground is the first layer below the improvement: ImprovedLayerTable row 1, which is the
        ' original layer K whose bottom lies below H.
        Dim K As Integer = 0
        Do While K < ConditionTable(53) And LayerBottomTable(K) <= ConditionTable(19)
            K = K + 1
        Loop
        If SoilTypeTable(K) = 1 Then
            LowerGroundTable(28) = 1
        Else
            LowerGroundTable(28) = 0.55
        End If
        LowerGroundTable(10) = ImprovedLayerTable(1, 1)
        LowerGroundTable(11) = ImprovedLayerTable(1, 2)
        LowerGroundTable(12) = ImprovedLayerTable(1, 3)
        LowerGroundTable(13) = ConditionTable(30)
        Call SIZIRYOKU(LowerGroundTable, 28, 35)
        If LowerGroundTable(29) > LowerGroundTable(4) Then
            LowerGroundTable(21) = 1
        Else
            LowerGroundTable(21) = 0
        End If

        ' パンチング破壊 (地盤改良 only): Qap = 2·C·H·(B'+L')/(B'·L')/Fsp + qa
        If ConditionTable(1) = 2 Then
            LowerGroundTable(40) = ImprovedGroundTable(1)
            LowerGroundTable(41) = ConditionTable(25)
            LowerGroundTable(42) = ImprovedGroundTable(5)
            LowerGroundTable(43) = ImprovedGroundTable(6)
            LowerGroundTable(44) = ConditionTable(20)
            LowerGroundTable(45) = Math.Round(LowerGroundTable(44) / 2, 3)
            LowerGroundTable(46) = ConditionTable(19)
            LowerGroundTable(47) = Math.Round(2 * LowerGroundTable(45) * LowerGroundTable(46) * (LowerGroundTable(42) + LowerGroundTable(43)) / (LowerGroundTable(42) * LowerGroundTable(43)), 3)
            LowerGroundTable(51) = Math.Round(LowerGroundTable(47) / LowerGroundTable(41), 3)
            LowerGroundTable(48) = LowerGroundTable(4)
            LowerGroundTable(49) = Math.Round(LowerGroundTable(51) + LowerGroundTable(48), 3)
            If LowerGroundTable(40) > LowerGroundTable(49) Then
                LowerGroundTable(50) = 1
            Else
                LowerGroundTable(50) = 0
            End If
        End If

        KAIRYOUZIBANVIEW()
        If ConditionTable(1) = 2 Then
            PUNCHINGVIEW()
        End If

        filenum = FreeFile()
        FileOpen(filenum, Module1.savefile, OpenMode.Random)
        For I = 0 To 49
            FilePut(filenum, ImprovedGroundTable(I), I + 400)
        Next
        For I = 0 To 65
            FilePut(filenum, LowerGroundTable(I), I + 450)
        Next
        J = 720
        For I = 0 To 10
            For I1 = 0 To 6
                FilePut(filenum, ImprovedSettlementTable(I, I1), J)
                J = J + 1
            Next
        Next
        FileClose(filenum)

    End Sub

    ''' <summary>
    ''' Bearing capacity qu = α·k·C·Nc·Sc·ζc + k·q·Nq·Sq + ½·γ·β·B·Nγ·Sγ and qa = qu / Fs, on a table
    ''' laid out as OriginalGroundTable: B and L at 5 and 6, γ, φ, C and Df at 10 to 13, ζc at ZC and the
    ''' three terms from T1 on.
    ''' </summary>
    Private Sub SIZIRYOKU(ByVal T() As Double, ByVal ZC As Integer, ByVal T1 As Integer)
        ' The ratio is capped at 1. For example, 2/3 gives 0.667 and 3/2 gives 1.
        T(24) = T(5) / T(6)
        T(25) = Math.Min(1, T(24))
        T(7) = Math.Round(1 + 0.3 * T(25), 3)
        T(8) = Math.Round(1 - 0.4 * T(25), 3)
        T(9) = T(10) * T(13)
        ' 1 ≦ C*, q* ≦ 10. For example, 80 gives 8^(-1/3) = 0.5.
        T(14) = Math.Round(Math.Min(10, Math.Max(1, T(12) / 10)) ^ (-1 / 3), 3)
        T(15) = Math.Round(Math.Min(10, Math.Max(1, T(9) / 10)) ^ (-1 / 3), 3)
        ' For example, a width of 8 gives 0.5.
        T(16) = Math.Round(Math.Max(1, T(5)) ^ (-1 / 3), 3)
        DEG = T(11) * (Math.PI / 180)
        ' Nq is kept unrounded in D1 so that Nc and Nγ are not built from the rounded value. At
        ' 30° Nq ≈ 18.4.
        D1 = (1 + Math.Sin(DEG)) / (1 - Math.Sin(DEG)) * Math.Exp(Math.PI * Math.Tan(DEG))
        T(18) = Math.Round(D1, 1)
        ' At 0° the cotangent is infinite. (Nq − 1)·cotφ tends to π + 2 ≈ 5.14, so a fixed 5.1 is
        ' used.
        If T(11) = 0 Then
            T(17) = 5.1
        Else
            T(17) = Math.Round((D1 - 1) * (1 / Math.Tan(DEG)), 1)
        End If
        ' At 30° this gives 17.4 × tan 42° ≈ 15.7.
        T(19) = Math.Round((D1 - 1) * Math.Tan(1.4 * DEG), 1)
        T(20) = Math.Round(1 + 0.3 * (T(13) / T(5)), 3)
        T(T1) = Math.Round(T(7) * T(20) * T(12) * T(17) * T(14) * T(ZC), 3)
        T(T1 + 1) = Math.Round(T(20) * T(9) * T(18) * T(15), 3)
        T(T1 + 2) = Math.Round(0.5 * T(10) * T(8) * T(5) * T(19) * T(16), 3)
        ' The cohesion, overburden and self-weight terms are added together. The sum is then
        ' divided by ConditionTable(23) to get the allowable pressure.
        T(3) = T(T1) + T(T1 + 1) + T(T1 + 2)
        T(4) = Math.Round(T(3) / ConditionTable(23), 3)
    End Sub

    ''' <summary>
    ''' Immediate settlement Se under the plate PB × PL (l = L/B) loaded with q, over layers 0 to
    ''' last of T (ν in column 4, E in column 5) whose bottoms lie at depth H. S gets, per layer,
    ''' Is(Hi), Is(Hi-1), the layer's share, d = H/B, F1, F2 and Is.
    ''' </summary>
    Private Function SOKUJI(ByVal S(,) As Double, ByVal T(,) As Double, ByVal H() As Double, ByVal last As Integer, ByVal l As Double, ByVal q As Double) As Double
        SOKUJI = 0
        For I = 0 To last

            S(I, 3) = H(I) / ConditionTable(12)

            D1 = Math.Sqrt((l ^ 2) + (S(I, 3) ^ 2) + 1)

            D2 = Math.Sqrt((l ^ 2) + 1)

            D3 = Math.Sqrt((l ^ 2) + (S(I, 3) ^ 2))

            D4 = Math.Sqrt(1 + (S(I, 3) ^ 2))

            D5 = Math.Log(((1 + D2) * D3) / (l * (1 + D1)))

            D6 = Math.Log(((l + D2) * D4) / (l + D1))

            S(I, 4) = (1 / Math.PI) * (D5 + D6)

            S(I, 5) = (S(I, 3) / (Math.PI * 2)) * Math.Atan(l / (S(I, 3) * D1))

            ' This combines the two influence terms using the layer's Poisson ratio from column 4.
            S(I, 6) = (1 - T(I, 4) ^ 2) * S(I, 4) + (1 - T(I, 4) - 2 * T(I, 4) ^ 2) * S(I, 5)

            ' Column 0 holds the influence at the layer bottom. Column 1 holds it at the layer
            ' top, which is the previous bottom or 0 at the surface.
            S(I, 0) = S(I, 6)

            If I = 0 Then

                S(I, 1) = 0

            Else

                S(I, 1) = S(I - 1, 0)

            End If

            ' The layer's share of the influence is divided by its own modulus in column 5, so
            ' layers with different stiffness add correctly.
            S(I, 2) = Math.Round((S(I, 0) - S(I, 1)) / T(I, 5) * q * ConditionTable(12), 5)
            SOKUJI = SOKUJI + S(I, 2)

        Next
    End Function

    ' テキストボックスの消去: every result box of the three tabs
    Private Sub TextBoxCls()
        BoxCls(TabControl901)
    End Sub

    ' 原地盤の照査 tab only, before GENZIBANVIEW fills it
    Private Sub TextBoxCls1()
        BoxCls(TabPage901)
    End Sub

    Private Sub BoxCls(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
            Else
                BoxCls(c)
            End If
        Next
    End Sub

    Private Sub PictureBoxCls()
        PictureBox1.Refresh()
    End Sub

    Private Sub Button903_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button903.Click
        ' 計算処理: recalculates as Load does
        If NEWF = 999 Then Exit Sub
        Call TextBoxCls()
        Call PictureBoxCls()
        Call GENZIBAN()
        If ConditionTable(1) = 1 Or ConditionTable(1) = 2 Then
            Call KAIRYOUZIBAN()
        End If
    End Sub

    Private Sub Button901_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button901.Click
        ' The results are already saved by the calculation. Form1 closed itself before showing
        ' this modeless form, so the menu is opened again as Form2 and Form3 do.
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim frm As Form = New Form1()
        frm.ShowDialog()
    End Sub

    Private Sub Button902_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button902.Click
        Msg = MsgBox("データ再入力", vbYesNo, "データ入力")
        If Msg = vbNo Then
            Button901_Click(sender, e)
            Exit Sub
        End If
        Call TextBoxCls()
        Call PictureBoxCls()
    End Sub

End Class
