''' <summary>Form8 計算処理 and the calculations it opens, on a copy of data/sample.dat.</summary>
<TestFixture> Public Class CalcTests

    ''' <summary>
    ''' Runs before every test, so each test starts from UseSample's data.
    ''' </summary>
    <SetUp> Public Sub Sample()
        UseSample()
    End Sub

    ''' <summary>Form9's 計算処理, then the screen closed; returns the texts of the boxes named.</summary>
    Friend Shared Function Form9Calc(ByVal ParamArray names() As String) As String()
        Dim texts As String() = Nothing
        ' The steps are queued before ShowDialog, which blocks until the form closes, so the last
        ' step must close it.
        Ui.Steps(OnForm(Of Form9)(Sub(f)
                                      Click(f, "Button903")
                                      ' The texts are read after the click and before Close, while
                                      ' the calculated values are still on screen.
                                      texts = names.Select(Function(n) Ctl(Of TextBox)(f, n).Text).ToArray()
                                      f.Close()
                                  End Sub))
        Call New Form9().ShowDialog()
        Return texts
    End Function

    ''' <summary>Opens Form8, presses the button and reads the screen it opens.</summary>
    Friend Shared Function FromForm8(Of TForm As Form, TResult)(ByVal button As String, ByVal read As Func(Of TForm, TResult)) As TResult
        Dim result As TResult
        ' read runs on the opened screen before that screen is closed, and its result is what this
        ' function returns.
        Ui.Steps(OnForm(Of Form8)(Sub(f) Click(f, button)),
                 OnForm(Of TForm)(Sub(f)
                                      result = read(f)
                                      f.Close()
                                  End Sub))
        Call New Form8().ShowDialog()
        Assert.That(Done())
        Return result
    End Function

    <Test> Public Sub Form8EachButtonOpensItsScreen()
        Dim opened As New List(Of String)
        For Each button In {"Button801", "Button802", "Button803", "Button805"}
            Dim b = button
            Ui.Steps(OnForm(Of Form8)(Sub(f) Click(f, b)),
                     New UiStep With {.Matches = Function(f) Not TypeOf f Is Form8, .Act = Sub(f)
                                                                                               opened.Add(f.GetType().Name)
                                                                                               f.Close()
                                                                                           End Sub})
            Call New Form8().ShowDialog()
        Next
        Assert.That(Done())
        ' The expected order pairs Button801, 802, 803 and 805 with Form9, Form11, Form10 and
        ' Form13.
        Assert.That(opened, [Is].EqualTo({"Form9", "Form11", "Form10", "Form13"}))
    End Sub

    <Test> Public Sub Form9SavesSteadyAndUnsteadyResults()
        ' Form9 opened again from Form8 shows what 計算処理 saved.
        Dim reopened = Function(names As String()) FromForm8("Button801", Function(f As Form9) names.Select(Function(n) Ctl(Of TextBox)(f, n).Text).ToArray())
        ' R, Q, design Q, required (calculated and rounded), installed, message
        Dim steady = Form9Calc("TextBox902", "TextBox903", "TextBox908", "TextBox905", "TextBox910", "TextBox911", "TextBox1")
        ' The required 13.889 comes from the unrounded design Q, 0.5556 / 0.04, and is rounded up
        ' to 14; the installed 70 is at least that, hence the message.
        Assert.That(steady, [Is].EqualTo({"90.000", "0.463", "0.556", "13.889", "14", "70", "ウェルポイント総設置数を変更する必要はありません"}))
        ' Records 119, 127 and 128 hold C(13), C(21) and C(22) in the layout Form11 reads, and 126
        ' is the steady design total that Form13 reads.
        Assert.That({GetDouble(119), GetDouble(127), GetDouble(128)}, [Is].EqualTo({90, 14, 70}))
        Assert.That(GetDouble(126), [Is].EqualTo(0.5556).Within(0.0001))
        Assert.That(GetInteger(79), [Is].EqualTo(3))
        ' q, design Q, q, installed
        Assert.That(reopened({"TextBox904", "TextBox908", "TextBox909", "TextBox911"}), [Is].EqualTo({"0.040", "0.556", "0.040", "70"}))

        ' Record 3 is D(0); the value 2 switches the next run to the unsteady case alone.
        Put(3, 2.0)     ' D(0): 非定常
        Dim unsteady = Form9Calc("TextBox914", "TextBox919", "TextBox921", "TextBox922")
        ' Here 0.305 / 0.040 = 7.6, rounded up to 8.
        Assert.That(unsteady, [Is].EqualTo({"0.255", "0.305", "8", "70"}))
        Assert.That({GetDouble(257), GetDouble(258)}, [Is].EqualTo({8, 70}))
        Assert.That(reopened({"TextBox915", "TextBox919", "TextBox920", "TextBox922"}), [Is].EqualTo({"0.040", "0.305", "0.040", "70"}))
    End Sub

    <Test> Public Sub Form9AsksAgainForAnInstalledCountBelowTheRequiredOne()
        Dim installed As String = Nothing
        Ui.Steps(OnForm(Of Form9)(Sub(f)
                                      Click(f, "Button903")
                                      ' OnClick is protected, so it is invoked by reflection to
                                      ' raise the tab page's click, which starts the question
                                      ' sequence.
                                      GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(Of TabPage)(f, "TabPage901"), {EventArgs.Empty})
                                  End Sub),
                 Answer(DialogResult.Yes), Type(""), Answer(DialogResult.OK), Type("10"), Answer(DialogResult.OK), Type("80"),
                 OnForm(Of Form9)(Sub(f)
                                      installed = Ctl(Of TextBox)(f, "TextBox911").Text
                                      f.Close()
                                  End Sub))
        Call New Form9().ShowDialog()

        Assert.That(Done())
        ' The empty answer and 10, which is below the required 14, are each rejected with the same
        ' message; 80 is accepted.
        Assert.That(Messages, [Is].EqualTo({"ウェルポイント設置本数を変更しますか？", "ウェルポイント設置本数は決定値以上を入力", "ウェルポイント設置本数は決定値以上を入力"}))
        Assert.That(installed, [Is].EqualTo("80"))
        ' The accepted count is also saved to record 128.
        Assert.That(GetDouble(128), [Is].EqualTo(80))
    End Sub

    <Test> Public Sub Form9CancelAsksThenStaysOrClosesAsCancel()
        ' No keeps Form9 open for the next click; Yes closes it.
        Ui.Steps(OnForm(Of Form9)(Sub(f) Click(f, "Button902")), Answer(DialogResult.No),
                 OnForm(Of Form9)(Sub(f) Click(f, "Button902")), Answer(DialogResult.Yes))
        Dim result = New Form9().ShowDialog()

        Assert.That(Done())
        Assert.That(Messages, [Is].EqualTo({"入出力選択画面に戻りますか", "入出力選択画面に戻りますか"}))
        ' Leaving by this button ends the dialog as Cancel.
        Assert.That(result, [Is].EqualTo(DialogResult.Cancel))
    End Sub

    <Test> Public Sub Form10SavesTheSingleWellDrawdownAndProfile()
        ' Called with no names only to run Form9's calculation, so Form10 reads fresh results.
        Form9Calc()
        Dim sd As String = Nothing
        Ui.Steps(OnForm(Of Form10)(Sub(f)
                                       sd = Ctl(Of TextBox)(f, "TextBox1002").Text
                                       f.Close()
                                   End Sub))
        Call New Form10().ShowDialog()

        Assert.That(sd, [Is].EqualTo("3.000"))
        Assert.That(GetDouble(130), [Is].EqualTo(3.0).Within(0.000001))
        ' The profile runs from r (drawdown S) to R (none).
        Assert.That({GetDouble(801), GetDouble(840)}, [Is].EqualTo({11.2838, 90}).Within(0.0001))
        Assert.That({GetDouble(841), GetDouble(880)}, [Is].EqualTo({3.0, 0}).Within(0.001))
    End Sub

End Class
