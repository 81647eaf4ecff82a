''' <summary>
''' Drives the ground check through its screens with Flow. From Form1, Button107 leads to Form9, and
''' its result boxes are read as text. One input is then raised and Button903 recalculates, so the
''' two sets of verdicts can be compared. After the flow ends, Rec reads the stored records back so
''' the screen and the data can be checked against each other.
''' </summary>
Public Class CalculationTests

    ''' <summary>
    ''' Searches the whole control tree of the form by name; First throws when no text box has that
    ''' name, which fails the step.
    ''' </summary>
    Private Shared Function Box(f As Form, name As String) As String
        Return Flow.Find(Of TextBox)(f, name).Text
    End Function

    <Fact>
    Public Sub ImprovedGroundMatchesTheHandCalculationAndTurnsNgUnderAHeavierLoad()
        Project.Prepare(2)
        Dim first As String() = Nothing, heavy As String() = Nothing
        ' The order of these names is the order of both expected arrays below, so each position
        ' compares one box.
        Dim names = {"TextBox903", "TextBox47", "TextBox922", "TextBox82", "TextBox1", "TextBox3", "TextBox87", "TextBox83", "TextBox16", "TextBox13", "TextBox55", "TextBox54"}
        Project.EnterGround(New Flow()) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).Button107.PerformClick()) _
            .On("Form9:", Sub(f)
                              first = names.Select(Function(n) Box(f, n)).ToArray()
                              ' Record 11 is set to 1000 before Button903 is clicked, so the
                              ' second read of the same form shows the heavier case.
                              Project.Put(11, 1000)
                              DirectCast(f, Form9).Button903.PerformClick()
                              heavy = names.Select(Function(n) Box(f, n)).ToArray()
                          End Sub) _
            .Run(Sub() Call New Form1().ShowDialog())
        ' Pmax', qa and verdict; Se and verdict; qdn, lower-ground qa and verdict; Qap and verdict; original ground verdict and Se
        Assert.Equal({"36.000", "79.886", "OK", "0.00089", "OK", "37.965", "221.148", "OK", "596.148", "OK", "NG", "0.001800"}, first)
        ' With the heavier load, Pmax' 600.000 exceeds qa 79.886 and qdn 241.088 exceeds 221.148,
        ' so both turn NG; Qap stays 596.148, yet its verdict turns NG too.
        Assert.Equal({"600.000", "79.886", "NG", "0.01483", "OK", "241.088", "221.148", "NG", "596.148", "NG", "NG", "0.029970"}, heavy)
        ' Stored where the report reads them: ImprovedGroundTable, LowerGroundTable, ImprovedSettlementTable
        Assert.Equal(600, Rec(401))
        Assert.Equal(596.148, Rec(499))
        Assert.Equal(1, Rec(500))
        ' Only a positive value is required here, not an exact one.
        Assert.True(Rec(722) > 0)
    End Sub

    <Fact>
    Public Sub WithoutImprovementOnlyTheOriginalGroundIsComputedAndScHoldsAtCStarTen()
        Project.Prepare(3)
        Dim sc As String = Nothing, improved As String = Nothing
        ' Here c1 is given as 150, and without improvement the improved-ground boxes TextBox922
        ' and TextBox3 stay empty.
        Project.EnterGround(New Flow(), c1:=150) _
            .On("Form1:", Sub(f) DirectCast(f, Form1).Button107.PerformClick()) _
            .On("Form9:", Sub(f)
                              sc = Box(f, "TextBox67")
                              improved = Box(f, "TextBox922") & Box(f, "TextBox3")
                          End Sub) _
            .Run(Sub() Call New Form1().ShowDialog())
        Assert.Equal("0.464", sc)
        Assert.Equal("", improved)
        Assert.Equal(0, Rec(403))
        ' Record 354 holds 79.886, the same qa that the first test shows in TextBox47.
        Assert.Equal(79.886, Rec(354))
    End Sub
End Class
