''' <summary>
''' 地盤・安定の条件. Enters the layers (LayerInputTable, SoilTypeTable, ConditionTable(26)), the water level,
''' the improvement, the embedment lengths and the safety factors, and derives what the
''' calculation reads: LayerTable, LayerBottomTable, ConditionTable(53) and, for 置き換え and
''' 地盤改良, the improved-ground profile ImprovedLayerTable, ImprovedLayerBottomTable, LayerInImprovementTable, ConditionTable(55) and (59).
''' </summary>
Public Class Form5

    Inherits System.Windows.Forms.Form

    ' The scalar boxes in screen order, the ConditionTable slot each fills, its name in the messages,
    ' whether it must be above zero and the value it must stay under (0: none).
    Private Boxes() As TextBox
    Private ReadOnly Slots() As Integer = {18, 19, 20, 21, 47, 27, 22, 28, 29, 30, 23, 24, 25}
    Private ReadOnly Names() As String = {"地表面から初期水位までの深さ", "改良地盤改良厚さ", "改良地盤一軸圧縮強度", "改良地盤内部摩擦角", "改良地盤ポアソン比", "改良地盤変形係数", "改良地盤荷重分散角度", "原地盤の有効根入れ長", "改良地盤の有効根入れ長", "改良地盤の支持地盤の有効根入れ長", "支持地盤の安全率", "許容即時沈下量", "パンチング破壊安全率"}
    Private ReadOnly Positive() As Boolean = {False, True, True, False, False, True, False, False, False, False, True, True, True}
    Private ReadOnly Limits() As Double = {0, 0, 0, 90, 0.5, 0, 90, 0, 0, 0, 0, 0, 0}
    ' The same for the layer columns T, 土質, γ, γ', φ, C, ν, E'.
    Private ReadOnly LayerNames() As String = {"層厚", "土質種類", "土の湿潤単位重量", "土の水中単位重量", "内部摩擦角", "粘着力", "ポアソン比", "変形係数"}
    Private ReadOnly LayerPositive() As Boolean = {True, True, True, False, False, False, False, True}
    Private ReadOnly LayerLimits() As Double = {0, 3, 0, 0, 90, 0, 0.5, 0}

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "地盤・安定の条件" & "(" & FilenameDir & ")"
        Boxes = {TextBox502, TextBox503, TextBox504, TextBox505, TextBox506, TextBox507, TextBox508, TextBox509, TextBox510, TextBox511, TextBox512, TextBox513, TextBox514}

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        ' NEW5 = 999 with NEW2 other than 9999 means the base data has not been entered.
        If NEW5 = 999 And NEW2 <> 9999 Then
            Msg = MsgBox("基本データが未入力です", , "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                FileClose(filenum)
                Me.Close()
                Me.DialogResult = DialogResult.OK
                Dim frm As Form = New Form2()
                frm.ShowDialog()
                Exit Sub
            End If
        End If

        TextBoxCls()
        PictureBoxCls()

        ' OK rewrites the whole ConditionTable block, so all of it is read first.
        For I = 0 To 60
            FileGet(filenum, ConditionTable(I), I + 3)
        Next I
        J = 70
        For I = 0 To 9
            For I1 = 0 To 6
                FileGet(filenum, LayerInputTable(I, I1), J)
                J = J + 1
            Next
            FileGet(filenum, SoilTypeTable(I), I + 630)
        Next
        FileClose(filenum)

        PictureBox501.Image = Image.FromFile((Application.StartupPath & "\Fig-7.bmp").Replace("\", IO.Path.DirectorySeparatorChar))

        ' ***  前回入力したデータを表示　***
        If ConditionTable(26) > 0 Then
            TextBox501.Text = Format(ConditionTable(26), "0")
        End If
        For I = 0 To ConditionTable(26) - 1
            Layer(I, 0).Text = Format(LayerInputTable(I, 0), "###,##0.000")
            Layer(I, 1).Text = Format(SoilTypeTable(I), "0")
            For I1 = 1 To 5
                Layer(I, I1 + 1).Text = Format(LayerInputTable(I, I1), "###,##0.000")
            Next
            Layer(I, 7).Text = Format(LayerInputTable(I, 6), "###,###,###,##0")
        Next
        For I = 0 To 12
            Boxes(I).Text = Format(ConditionTable(Slots(I)), "###,##0.000")
        Next

        ' The improvement boxes serve 置き換え (1) and 地盤改良 (2), Fsp 地盤改良 alone.
        For I = 1 To 12
            If (I <= 6 Or I = 8 Or I = 9) And ConditionTable(1) = 3 Or I = 12 And ConditionTable(1) <> 2 Then
                Boxes(I).Text = ""
                Boxes(I).Enabled = False
                Boxes(I).BackColor = Color.DarkGray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads one box into value: an empty box, text that is no number, a value below zero (or
    ''' zero, where it must be above it) or one not under the limit gives its message and False.
    ''' </summary>
    Private Function NUMBERCHECK(ByVal box As TextBox, ByVal name As String, ByVal plus As Boolean, ByVal limit As Double, ByRef value As Double) As Boolean
        If box.Text = "" Then
            Msg = MsgBox(name & "が未入力です", , name & "入力ミス")
            Return False
        End If
        If Not Double.TryParse(box.Text, value) Then
            Msg = MsgBox(name & "は数値を入力してください", , name & "の数値入力ミス")
            Return False
        End If
        If value < 0 Or plus And value = 0 Then
            Msg = MsgBox(name & "は+で入力です", , name & "入力ミス")
            Return False
        End If
        If limit > 0 And value >= limit Then
            Msg = MsgBox(name & "は" & limit & "未満で入力です", , name & "入力ミス")
            Return False
        End If
        Return True
    End Function

    Private Sub Button501_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button501.Click

        Dim V As Double
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        PictureBoxCls()

        ' Fields are checked and written one at a time in screen order, as Form3 does.
        If Not NUMBERCHECK(TextBox501, "地層数", True, 11, V) Then
            FileClose(filenum)
            Exit Sub
        End If
        If V <> Int(V) Then
            Msg = MsgBox("地層数は整数で入力です", , "地層数入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        ConditionTable(26) = V
        FilePut(filenum, ConditionTable(26), 29)
        For I = 0 To ConditionTable(26) - 1
            For I1 = 0 To 7
                If Not NUMBERCHECK(Layer(I, I1), (I + 1) & "層目の" & LayerNames(I1), LayerPositive(I1), LayerLimits(I1), V) Then
                    FileClose(filenum)
                    Exit Sub
                End If
                If I1 = 1 Then
                    SoilTypeTable(I) = V
                    FilePut(filenum, SoilTypeTable(I), I + 630)
                Else
                    LayerInputTable(I, I1 - Math.Sign(I1)) = V
                    FilePut(filenum, LayerInputTable(I, I1 - Math.Sign(I1)), 70 + 7 * I + I1 - Math.Sign(I1))
                End If
            Next
        Next
        For I = 0 To 12
            If Boxes(I).Enabled Then
                If Not NUMBERCHECK(Boxes(I), Names(I), Positive(I), Limits(I), V) Then
                    FileClose(filenum)
                    Exit Sub
                End If
                ConditionTable(Slots(I)) = V
                FilePut(filenum, ConditionTable(Slots(I)), Slots(I) + 3)
            End If
        Next

        ' ** 計算用の地層 **  LayerTable (T, γ, φ, C, ν, E) and the depth to each layer's bottom.
        For I = 0 To 10
            For I1 = 0 To 6
                If I >= ConditionTable(26) Then
                    If I < 10 Then LayerInputTable(I, I1) = 0
                    LayerTable(I, I1) = 0
                ElseIf I1 < 6 Then
                    LayerTable(I, I1) = LayerInputTable(I, I1 + Math.Sign(I1 \ 2))
                End If
            Next
            If I >= ConditionTable(26) And I < 10 Then SoilTypeTable(I) = 0
            LayerBottomTable(I) = 0
            If I < ConditionTable(26) Then LayerBottomTable(I) = LayerTable(I, 0) + If(I > 0, LayerBottomTable(I - 1), 0)
        Next
        ConditionTable(53) = ConditionTable(26) - 1

        ' ** 改良地盤の地層 **  Row 0 of ImprovedLayerTable is the improved layer of thickness H; the original
        ' layers below H follow. LayerInImprovementTable holds the part of each layer inside H.
        Array.Clear(ImprovedLayerTable, 0, ImprovedLayerTable.Length)
        Array.Clear(ImprovedLayerBottomTable, 0, ImprovedLayerBottomTable.Length)
        Array.Clear(LayerInImprovementTable, 0, LayerInImprovementTable.Length)
        ConditionTable(55) = 0
        ConditionTable(59) = 0
        If ConditionTable(1) = 1 Or ConditionTable(1) = 2 Then
            If ConditionTable(19) >= LayerBottomTable(ConditionTable(53)) Then
                Msg = MsgBox("改良地盤改良厚さは地層の深さ未満で入力です", , "改良地盤改良厚さ入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            ImprovedLayerTable(0, 0) = ConditionTable(19)
            ImprovedLayerTable(0, 1) = LayerTable(0, 1)
            ImprovedLayerTable(0, 2) = ConditionTable(21)
            ImprovedLayerTable(0, 3) = ConditionTable(20) / 2
            ImprovedLayerTable(0, 4) = ConditionTable(47)
            ImprovedLayerTable(0, 5) = ConditionTable(27)
            ImprovedLayerBottomTable(0) = ConditionTable(19)
            J = 1
            J1 = 0
            For I = 0 To ConditionTable(53)
                D1 = If(I > 0, LayerBottomTable(I - 1), 0)
                If D1 < ConditionTable(19) Then
                    LayerInImprovementTable(J1, 0) = LayerTable(I, 0)
                    LayerInImprovementTable(J1, 1) = LayerBottomTable(I)
                    LayerInImprovementTable(J1, 2) = Math.Min(LayerBottomTable(I), ConditionTable(19)) - D1
                    LayerInImprovementTable(J1, 3) = LayerTable(I, 1)
                    LayerInImprovementTable(J1, 4) = Math.Round(LayerInImprovementTable(J1, 3) * LayerInImprovementTable(J1, 2), 3)
                    J1 = J1 + 1
                End If
                If LayerBottomTable(I) > ConditionTable(19) Then
                    ImprovedLayerTable(J, 0) = LayerBottomTable(I) - Math.Max(ConditionTable(19), D1)
                    For I1 = 1 To 5
                        ImprovedLayerTable(J, I1) = LayerTable(I, I1)
                    Next
                    ImprovedLayerBottomTable(J) = LayerBottomTable(I)
                    J = J + 1
                End If
            Next
            ConditionTable(55) = J1 - 1
            ConditionTable(59) = J
        End If

        Msg = MsgBox("入力終了ＯＫ", MsgBoxStyle.YesNo)

        '   ** 計算項目の保存 **
        For I = 0 To 60
            FilePut(filenum, ConditionTable(I), I + 3)
        Next
        J = 70
        For I = 0 To 9
            For I1 = 0 To 6
                FilePut(filenum, LayerInputTable(I, I1), J)
                J = J + 1
            Next
            FilePut(filenum, SoilTypeTable(I), I + 630)
        Next
        For I = 0 To 11
            For I1 = 0 To 6
                If I <= 10 Then FilePut(filenum, LayerTable(I, I1), 160 + 7 * I + I1)
                FilePut(filenum, ImprovedLayerTable(I, I1), 250 + 7 * I + I1)
                FilePut(filenum, LayerInImprovementTable(I, I1), 520 + 7 * I + I1)
            Next
            If I <= 10 Then FilePut(filenum, LayerBottomTable(I), I + 238)
            FilePut(filenum, ImprovedLayerBottomTable(I), I + 335)
        Next

        If Msg = MsgBoxResult.No Then
            FileClose(filenum)
            TextBoxCls()
            PictureBoxCls()
            Exit Sub
        End If
        FileClose(filenum)

        NEW5 = 9999
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim frm As Form = New Form1()
        frm.ShowDialog()

    End Sub

    Private Sub Button502_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button502.Click
        Msg = MsgBox("データ再入力", vbYesNo, "データ入力")
        If Msg = vbNo Then
            Me.Close()
            Exit Sub
        End If
        TextBoxCls()
        PictureBoxCls()
        NEW5 = 999
    End Sub

    ' Digits, "." and backspace only; Enter moves on to the next box.
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox501.KeyPress, TextBox502.KeyPress, TextBox503.KeyPress, TextBox504.KeyPress, TextBox505.KeyPress, TextBox506.KeyPress, TextBox507.KeyPress, TextBox508.KeyPress, TextBox509.KeyPress, TextBox510.KeyPress, TextBox511.KeyPress, TextBox512.KeyPress, TextBox513.KeyPress, TextBox514.KeyPress
        If e.KeyChar = Chr(13) Then
            Me.SelectNextControl(sender, True, True, True, True)
        End If
        If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> "." And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBoxCls()
        TextBox501.Text = ""
        For Each box As TextBox In Layer
            box.Text = ""
        Next
        For Each box As TextBox In Boxes
            box.Text = ""
        Next
    End Sub

    Private Sub PictureBoxCls()
        PictureBox501.Refresh()
    End Sub

    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_SYSCOMMAND / SC_CLOSE: the title-bar X and Alt+F4 do nothing, as on Form3.
        If m.Msg = &H112 AndAlso (m.WParam.ToInt64 And &HFFF0) = &HF060 Then
            Return
        End If
        MyBase.WndProc(m)
    End Sub

End Class
