Imports System.IO

<TestFixture> Public Class StartTests

    <Test> Public Sub MainCreatesTheDataFileAndEachSelectionButtonOpensItsScreen()
        ' The "wp6-" prefix lets the next UseSample delete this file once savefile points at it.
        Dim name = Path.Combine(Path.GetTempPath(), "wp6-new-" & Guid.NewGuid().ToString("N") & ".dat")
        Dim opened As New List(Of String)
        Dim open As New Action(Of Form)(Sub(f)
                                            opened.Add(f.GetType().Name)
                                            f.Close()
                                        End Sub)
        NEWF = 0
        Ui.Steps(OnForm(Of Form1)(Sub(f) Click(f, "Button101")), OnForm(Of Form2)(open),
                 OnForm(Of Form1)(Sub(f) Click(f, "Button102")), OnForm(Of Form3)(open),
                 OnForm(Of Form1)(Sub(f) Click(f, "Button103")), OnForm(Of Form6)(open),
                 OnForm(Of Form1)(Sub(f) Click(f, "Button104")), OnForm(Of Form8)(open),
                 OnForm(Of Form1)(Sub(f) Click(f, "Button105")))

        Module1.Main(New String() {name})

        Assert.That(Done())
        Assert.That(opened, [Is].EqualTo({"Form2", "Form3", "Form6", "Form8"}))
        Assert.That(NEWF, [Is].EqualTo(999))
        ' Pointing savefile at the new file makes GetDouble read it and lets a later UseSample
        ' remove it.
        savefile = name
        Assert.That(GetDouble(1000), [Is].EqualTo(0))
        ' 999 records of 128 bytes plus 8 bytes is 127,880 bytes, so record 1000, read above, is
        ' one Double at the very end.
        Assert.That(New FileInfo(name).Length, [Is].EqualTo(999 * 128 + 8))
    End Sub

End Class
