''' <summary>Form11 各段の必要揚水量・設置本数, opened from Form8 after Form9's 計算処理 on data/sample.dat.</summary>
<TestFixture> Public Class Form11Tests

    <SetUp> Public Sub Sample()
        UseSample()
    End Sub

    ''' <summary>The rows of the steady (DataGrid1101) or unsteady (DataGrid1102) table, cells joined.</summary>
    Private Shared Function Tiers(ByVal grid As String) As String()
        CalcTests.Form9Calc()
        Return CalcTests.FromForm8("Button802", Function(f As Form11)
                                                    Dim table = CType(Ctl(Of DataGrid)(f, grid).DataSource, DataTable)
                                                    Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
                                                End Function)
    End Function

    <Test> Public Sub EachTierGetsItsPumpingAndWellCount()
        ' tier, s, k, R, Q, design Q, required, installed
        Assert.That(Tiers("DataGrid1101"), [Is].EqualTo({"1 2.000 0.006000 90.000 0.327 0.392 10 40",
                                                          "2 1.500 0.004000 90.000 0.168 0.202 6 30"}))
    End Sub

    <Test> Public Sub TheOverallPermeabilityServesEveryTierWhenChosen()
        Put(999, 1.0)   ' KS(8) = 1
        Assert.That(Tiers("DataGrid1101")(1), [Is].EqualTo("2 1.500 0.006000 90.000 0.252 0.302 8 30"))
    End Sub

    <Test> Public Sub EachTierTakesItsOwnRadiusWhenChosen()
        Put(80, 1)      ' EIKYO = 1 (the sample computes R, D(2) = 1)
        Assert.That(Tiers("DataGrid1101")(0), [Is].EqualTo("1 2.000 0.006000 60.000 0.406 0.487 13 40"))
    End Sub

    <Test> Public Sub UnsteadyTiersTakeTheirTransmissivity()
        Put(3, 2.0)     ' D(0) = 2
        Assert.That(Tiers("DataGrid1102"), [Is].EqualTo({"1 2.000 0.006000 0.170 0.204 6 40",
                                                          "2 1.500 0.004000 0.090 0.108 3 30"}))
    End Sub

End Class
