''' <summary>Form2 基本データ, Form3 形状入力 and Form6 ヘッダーパイプ on a copy of data/sample.dat.</summary>
<TestFixture> Public Class InputTests

    <SetUp> Public Sub Sample()
        UseSample()
    End Sub

    ''' <summary>
    ''' Sets Checked on each named button in turn, so naming two buttons from one radio group leaves
    ''' only the later one checked.
    ''' </summary>
    Private Shared Sub Check(ByVal f As Form, ByVal ParamArray names() As String)
        For Each n In names
            Ctl(Of RadioButton)(f, n).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' True only when every named button is checked; an empty list gives True, because All holds on
    ''' an empty sequence.
    ''' </summary>
    Private Shared Function Checked(ByVal f As Form, ByVal ParamArray names() As String) As Boolean
        Return names.All(Function(n) Ctl(Of RadioButton)(f, n).Checked)
    End Function

    <Test> Public Sub Form2SavesTheOptionsAndFormulaAndShowsThemOnReopening()
        Dim unconfined, shown As Boolean
        ' The sample's 不圧 (record 38) is shown, though C(0) = 0 in memory; OK keeps formula 3.
        Ui.Steps(OnForm(Of Form2)(Sub(f)
                                      unconfined = Checked(f, "RadioButton13")
                                      Click(f, "Button201")
                                  End Sub))
        ' ShowDialog blocks while the timer takes the queued step, so the asserts after it read
        ' what the form wrote to the data file.
        Call New Form2().ShowDialog()
        Assert.That(unconfined)
        Assert.That({GetDouble(38), GetInteger(79)}, [Is].EqualTo({2, 3}))

        ' 非定常, 周長から, 断面二次元, 被圧 (the sample's 完全貫入 stays): formula 6
        Ui.Steps(OnForm(Of Form2)(Sub(f)
                                      Check(f, "Radio202", "Radio206", "RadioButton12", "RadioButton14")
                                      Click(f, "Button201")
                                  End Sub),
                 OnForm(Of Form2)(Sub(f)
                                      shown = Checked(f, "Radio202", "Radio206", "RadioButton12", "RadioButton14", "RadioButton15")
                                      f.Close()
                                  End Sub))
        ' One dialog per queued step: the first saves the choices, and the second is a newly
        ' opened Form2, so shown reflects what it displays after the save.
        Call New Form2().ShowDialog()
        Call New Form2().ShowDialog()

        Assert.That(Done())
        Assert.That({GetDouble(3), GetDouble(4), GetDouble(38)}, [Is].EqualTo({2, 3, 1}))
        Assert.That({GetInteger(70), GetInteger(71), GetInteger(79)}, [Is].EqualTo({2, 1, 6}))
        Assert.That(NEW2, [Is].EqualTo(9999))
        Assert.That(shown)
    End Sub

    <Test> Public Sub Form2ShowsAPartiallyPenetratingWellBesideADeepLayer()
        Put(71, 2) : Put(72, 1)     ' IDO = 2 不完全貫入, FUTO = 1 不透水層が深い
        Dim shown As Boolean
        Ui.Steps(OnForm(Of Form2)(Sub(f)
                                      shown = Checked(f, "RadioButton16", "RadioButton17")
                                      f.Close()
                                  End Sub))
        Call New Form2().ShowDialog()
        Assert.That(shown)
    End Sub

    <Test> Public Sub Form2CancelAsksThenClearsTheChoicesOrCloses()
        Dim cleared As Boolean
        ' The first 再入力 prompt is answered Yes and the form stays open with Radio201 unchecked;
        ' the second is answered No and the form closes, so one ShowDialog covers all four steps.
        Ui.Steps(OnForm(Of Form2)(Sub(f) Click(f, "Button202")), Answer(DialogResult.Yes),
                 OnForm(Of Form2)(Sub(f)
                                      cleared = Not Ctl(Of RadioButton)(f, "Radio201").Checked
                                      Click(f, "Button202")
                                  End Sub), Answer(DialogResult.No))
        Call New Form2().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages, [Is].EqualTo({"データ再入力", "データ再入力"}))
        Assert.That(cleared)
        Assert.That(NEW2, [Is].EqualTo(999))
        Assert.That(GetDouble(3), [Is].EqualTo(1), "nothing saved")
    End Sub

    <Test> Public Sub Form3SavesAreaPerimeterRadiiAndCentroid()
        Dim zoomed As Double
        ' A right triangle entered clockwise; the sample takes the radius from the area (D(1) = 2).
        Ui.Steps(OnForm(Of Form3)(Sub(f)
                                      ' The points run X1, Y1 to X3, Y3 from TextBox304: (0,0),
                                      ' (0,30), (40,0). That gives area 30·40/2 = 600, perimeter
                                      ' 30 + 40 + 50 = 120 and centroid (40/3, 10), as asserted
                                      ' below.
                                      SetText(f, "TextBox303", "3", "TextBox304", "0", "TextBox305", "0", "TextBox306", "0", "TextBox307", "30", "TextBox308", "40", "TextBox309", "0")
                                      Ctl(Of ComboBox)(f, "ComboBox6").SelectedIndex = 5    ' 200%: the sample's 20 m square at 20 px/m
                                      zoomed = SSCALE
                                      Click(f, "Button301")
                                  End Sub), Answer(DialogResult.Yes))
        Call New Form3().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages, [Is].EqualTo({"入力終了ＯＫ"}))
        Assert.That(zoomed, [Is].EqualTo(20))
        Assert.That(GetDouble(8), [Is].EqualTo(3))
        Assert.That(GetDouble(9), [Is].EqualTo(600).Within(0.000001))
        Assert.That(GetDouble(10), [Is].EqualTo(120).Within(0.000001))
        ' Radius from the area is √(600/π) ≈ 13.82; the next line, from the perimeter, is 120/(2π)
        ' ≈ 19.10; records 13 and 7 match the first.
        Assert.That(GetDouble(11), [Is].EqualTo(Math.Sqrt(600 / Math.PI)).Within(0.000001))
        Assert.That(GetDouble(12), [Is].EqualTo(120 / (2 * Math.PI)).Within(0.000001))
        Assert.That({GetDouble(13), GetDouble(7)}, [Is].EqualTo({GetDouble(11), GetDouble(11)}))
        Assert.That(GetDouble(708), [Is].EqualTo(40 / 3).Within(0.000001))
        Assert.That(GetDouble(709), [Is].EqualTo(10).Within(0.000001))
        Assert.That(NEW3, [Is].EqualTo(9999))
    End Sub

    <Test> Public Sub Form3RejectsAPointCountOutside3To12AndAnEmptyOrNonNumericEntry()
        Put(70, 2)      ' MODEL = 2: the length L is entered too
        ' Builds a step that fills the length, the point count and three points, with the third Y
        ' varied, then presses OK; each rejection is answered OK and the form stays open for the
        ' next try.
        Dim [try] = Function(length As String, count As String, y3 As String) OnForm(Of Form3)(Sub(f)
                                                                                                  SetText(f, "TextBox2", length, "TextBox303", count, "TextBox304", "0", "TextBox305", "0", "TextBox306", "0", "TextBox307", "30", "TextBox308", "40", "TextBox309", y3)
                                                                                                  Click(f, "Button301")
                                                                                              End Sub)
        ' A non-numeric length comes first, then counts 2 and 13 on either side of the 3–12 range,
        ' then a blank Y for point 3; each gives one message, checked in this order below.
        Ui.Steps([try]("abc", "3", "0"), Answer(DialogResult.OK), [try]("10", "2", "0"), Answer(DialogResult.OK),
                 [try]("10", "13", "0"), Answer(DialogResult.OK), [try]("10", "3", ""), Answer(DialogResult.OK),
                 OnForm(Of Form3)(Sub(f) f.Close()))
        Call New Form3().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages(0), Does.Contain("""abc"""))
        Assert.That(Messages.Skip(1), [Is].EqualTo({"変化点数は3以上です", "変化点数は12以下です", "No.3のY座標が未入力です"}))
        Assert.That({GetDouble(8), GetDouble(9)}, [Is].EqualTo({4, 400}), "the sample's outline stays")
    End Sub

    ''' <summary>
    ''' Fills tier n of Form6: its three text boxes, its pipe-type radio button, and rows of
    ''' (number, x, y) in DataGrid n; xy holds the points as flat x, y pairs.
    ''' </summary>
    Private Shared Sub Tier(ByVal f As Form, ByVal n As Integer, ByVal s As String, ByVal wells As String, ByVal kind As String, ByVal ParamArray xy() As Double)
        ' Each tier owns three consecutive boxes for s, well count and point count: tier 1 uses
        ' TextBox605–607 and tier 2 uses TextBox608–610.
        Dim box = 605 + 3 * (n - 1)
        SetText(f, "TextBox" & box, s, "TextBox" & (box + 1), wells, "TextBox" & (box + 2), CStr(xy.Length \ 2))
        Check(f, kind)
        Dim grid = CType(Ctl(Of DataGrid)(f, "DataGrid" & n).DataSource, DataTable)
        ' Rows are numbered from 1, so k = 0, 2, 4 become rows 1, 2, 3.
        For k = 0 To xy.Length - 1 Step 2
            grid.Rows.Add(k \ 2 + 1, xy(k), xy(k + 1))
        Next
    End Sub

    <Test> Public Sub Form6SavesHeaderLengthPerTierTotalWellsAndCentre()
        Ui.Steps(OnForm(Of Form6)(Sub(f)
                                      SetText(f, "TextBox604", "2")
                                      ' (0,0)→(0,10)→(10,10) is two 10 m runs, so the header
                                      ' length is 20 and the centre is ((0+0+10)/3, (0+10+10)/3) =
                                      ' (10/3, 20/3).
                                      Tier(f, 1, "2.0", "10", "RadioButton602", 0, 0, 0, 10, 10, 10)           ' 開放型: 10 + 10
                                      Tier(f, 2, "1.5", "12", "RadioButton2", 0, 0, 10, 0, 10, 5, 0, 5)       ' 開放並列型: 10 + 10
                                      Click(f, "Button601")
                                  End Sub), Answer(DialogResult.Yes))
        Call New Form6().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages, [Is].EqualTo({"入力終了ＯＫ"}))
        Assert.That({GetDouble(408), GetDouble(409), GetDouble(410)}, [Is].EqualTo({20, 20, 0}))
        ' Wells per tier are in records 400 and 401; their sum, 10 + 12 = 22, is asserted in
        ' record 65.
        Assert.That({GetDouble(400), GetDouble(401)}, [Is].EqualTo({10, 12}))
        Assert.That(GetDouble(65), [Is].EqualTo(22), "total wells D(12)")
        Assert.That(GetDouble(66), [Is].EqualTo(2), "tiers D(13)")
        Assert.That({GetDouble(67), GetDouble(68)}, [Is].EqualTo({10 / 3, 20 / 3}).Within(0.000001), "tier-1 centre")
        Assert.That({GetDouble(384), GetDouble(385)}, [Is].EqualTo({2.0, 1.5}))
        Assert.That({GetDouble(608), GetDouble(609), GetDouble(616), GetDouble(617)}, [Is].EqualTo({2, 3, 3, 4}))
        Assert.That(NEW6, [Is].EqualTo(9999))
    End Sub

    <Test> Public Sub Form6RejectsANonNumericEntryDrawdownsShortOfThePlanAndAParallelTierWithout4Points()
        Put(5, 2.0)     ' D(2) = 2: R is entered
        ' Form9 loads the planned drawdown s = 3.0 that Form6 checks the tiers against.
        Ui.Steps(OnForm(Of Form9)(Sub(f) f.Close()))
        ' Runs by itself, so the Form9 dialog has returned before Form6's steps are queued; Steps
        ' also restarts the 30 s deadline.
        Call New Form9().ShowDialog()
        Ui.Steps(OnForm(Of Form6)(Sub(f)
                                      ' The non-numeric tier count "a" is rejected first, and the
                                      ' message quotes the bad entry.
                                      SetText(f, "TextBox602", "50", "TextBox604", "a")
                                      Click(f, "Button601")
                                  End Sub), Answer(DialogResult.OK),
                 OnForm(Of Form6)(Sub(f)
                                      SetText(f, "TextBox604", "1")
                                      ' One tier with s = 2.5 falls short of the planned 3 m and
                                      ' gives the second message.
                                      Tier(f, 1, "2.5", "10", "RadioButton601", 0, 0, 0, 10, 10, 10)
                                      Click(f, "Button601")
                                  End Sub), Answer(DialogResult.OK),
                 OnForm(Of Form6)(Sub(f)
                                      ' Raising tier 1 to 3.0 meets the plan, so the next
                                      ' rejection is the parallel type, RadioButton1, with only
                                      ' the three points already in the grid.
                                      SetText(f, "TextBox605", "3.0")
                                      Check(f, "RadioButton1")
                                      Click(f, "Button601")
                                  End Sub), Answer(DialogResult.OK),
                 OnForm(Of Form6)(Sub(f) f.Close()))
        Call New Form6().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages(0), Does.Contain("""a"""))
        Assert.That(Messages.Skip(1), [Is].EqualTo({"各段の水位低下量の合計が全体の計画低下量( 3 m)に達していませんので水位低下計画量を変更して下さい",
                                                  " 1段目の開放並列型の場合ヘッダーパイプ設置変化点数は4点で入力してください"}))
        ' Every attempt was rejected, so records 49 and 61 keep the sample's 0 and the header
        ' length keeps its 88.
        Assert.That({GetDouble(49), GetDouble(61), GetDouble(408)}, [Is].EqualTo({0, 0, 88}), "the sample's R and header length stay")
    End Sub

End Class
