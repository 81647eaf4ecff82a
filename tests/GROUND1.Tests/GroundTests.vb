Public Class GroundTests

    <Fact>
    Public Sub LayersAndImprovementAreStoredWithTheDerivedTables()
        Project.Prepare(2)
        Project.EnterGround(New Flow()).On("Form1:", Sub(f) Assert.Equal(9999, NEW5)) _
            .Run(Sub() Call New Form1().ShowDialog())
        ' count, layers (T, γ, γ', φ, C, ν, E'), soil types
        Assert.Equal(2, Rec(29))
        Assert.Equal({1.0, 16, 6, 0, 30, 0.4, 5000, 5, 18, 8, 30, 0, 0.3, 20000}, Enumerable.Range(70, 14).Select(Function(r) Rec(r)))
        Assert.Equal({2.0, 1, 0}, {Rec(630), Rec(631), Rec(632)})
        ' TW, H, qu, φ, θ, Fs, Sea, Fsp, Df, Df1, Df2, ν, E
        Assert.Equal({1.0, 1.5, 300, 0, 30, 3, 0.05, 1, 0.5, 0.5, 1.5}, Enumerable.Range(21, 13).Where(Function(r) r <> 29 AndAlso r <> 30).Select(Function(r) Rec(r)))
        Assert.Equal({0.25, 50000}, {Rec(50), Rec(30)})
        ' LayerTable (T, γ, φ, C, ν, E), depth to each bottom, last index
        Assert.Equal({1.0, 16, 0, 30, 0.4, 5000, 0, 5, 18, 30, 0, 0.3, 20000}, Enumerable.Range(160, 13).Select(Function(r) Rec(r)))
        Assert.Equal({1.0, 6, 0}, {Rec(238), Rec(239), Rec(240)})
        Assert.Equal(1, Rec(56))
        ' ImprovedLayerTable: the improved layer, then the sand below H; ImprovedLayerBottomTable; LayerInImprovementTable; rows
        Assert.Equal({1.5, 16, 0, 150, 0.25, 50000, 0, 4.5, 18, 30, 0, 0.3, 20000}, Enumerable.Range(250, 13).Select(Function(r) Rec(r)))
        Assert.Equal({1.5, 6}, {Rec(335), Rec(336)})
        Assert.Equal({1.0, 1, 1, 16, 16, 0, 0, 5, 6, 0.5, 18, 9}, Enumerable.Range(520, 12).Select(Function(r) Rec(r)))
        Assert.Equal({1.0, 2}, {Rec(58), Rec(62)})
    End Sub

    <Fact>
    Public Sub AnEmptyBoxGivesItsMessageAndNothingPastItIsStored()
        Project.Prepare(2)
        Dim ui As New Flow()
        ui.On("Form1:", Sub(f) DirectCast(f, Form1).Button103.PerformClick()) _
            .On("Form5:", Sub(f)
                              Dim form5 = DirectCast(f, Form5)
                              Project.Fill(form5)
                              form5.Layer(1, 4).Text = ""
                              form5.Button501.PerformClick()
                          End Sub) _
            .Answer("2層目の内部摩擦角が未入力です") _
            .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal(8, Rec(72 + 7))
        Assert.Equal(0, Rec(74 + 7))
        Assert.Equal(0, Rec(22))
    End Sub
End Class
