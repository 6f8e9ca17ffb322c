''' <summary>Form13 揚水ポンプの選定 as Form8 opens it.</summary>
<TestFixture> Public Class Form13Tests

    <SetUp> Public Sub Sample()
        UseSample()
    End Sub

    ''' <summary>The pump, then the steady and unsteady pumping and pump counts.</summary>
    Private Shared Function Pumps() As String()
        Return CalcTests.FromForm8("Button805", Function(f As Form13) {"TextBox1301", "TextBox1302", "TextBox1304", "TextBox1303", "TextBox1305"}.Select(Function(n) Ctl(Of TextBox)(f, n).Text).ToArray())
    End Function

    <Test> Public Sub TheDesignPumpingGivesTheNumberOfPumps()
        Put(126, 2.3)   ' C(20)
        Assert.That(Pumps(), [Is].EqualTo({"口径100㎜　1.0m3/min", "2.300", "3", "", ""}))
    End Sub

    <Test> Public Sub UnsteadyTakesItsOwnDesignPumping()
        Put(3, 2.0)     ' D(0)
        Put(126, 2.3)
        Put(256, 0.305)  ' U(22)
        Assert.That(Pumps(), [Is].EqualTo({"口径100㎜　1.0m3/min", "", "", "0.305", "1"}))
    End Sub

End Class
