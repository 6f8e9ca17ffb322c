Imports System.IO
Imports System.Reflection

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Works the screens as a user does. A WinForms Timer on the test thread takes the queued steps in
''' order while a screen, message box or InputBox is modal; each step waits until its window is the
''' newest one open. After 30 s every window is closed, so a missing step fails a test instead of
''' hanging it.
''' </summary>
Public Module Ui
    Public Class UiStep
        Public Matches As Func(Of Form, Boolean)
        Public Act As Action(Of Form)
    End Class

    Private ReadOnly Pending As New Queue(Of UiStep)
    Private WithEvents Ticker As Timer
    Private Deadline As Date
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>A fresh copy of data/sample.dat as the data file, and the flags of a new start.</summary>
    Public Sub UseSample()
        If savefile IsNot Nothing AndAlso Path.GetFileName(savefile).StartsWith("wp6-") Then File.Delete(savefile)
        savefile = Path.Combine(Path.GetTempPath(), "wp6-" & Guid.NewGuid().ToString("N") & ".dat")
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "sample.dat"), savefile)
        ' A fresh start: nothing loaded yet.
        For Each values As Array In New Array() {D, C, U, T, W, X, Y, KS}
            Array.Clear(values, 0, values.Length)
        Next
        NEWF = 0 : NEW2 = 0 : NEW3 = 0 : NEW6 = 0 : GSCALE = 1
        Pending.Clear()
        Messages.Clear()
    End Sub

    Public Sub Steps(ParamArray s() As UiStep)
        For Each one In s
            Pending.Enqueue(one)
        Next
        Deadline = Now.AddSeconds(30)
        If Ticker Is Nothing Then
            Ticker = New Timer With {.Interval = 50}
            Ticker.Start()
        End If
    End Sub

    ''' <summary>All queued steps were taken.</summary>
    Public Function Done() As Boolean
        Return Pending.Count = 0
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
        If open.Length = 0 Then Return
        If Now > Deadline Then
            Pending.Clear()
            For Each f In open.Reverse()
                f.DialogResult = DialogResult.Cancel
                f.Close()
            Next
            Return
        End If
        If Pending.Count = 0 OrElse Not Pending.Peek().Matches(open(open.Length - 1)) Then Return
        ' Run from the message loop, not inside Tick: Mono's Timer does not tick again until Tick
        ' returns, and the step may open a modal window that needs the next steps.
        Dim top = open(open.Length - 1)
        Dim s = Pending.Dequeue()
        top.BeginInvoke(New MethodInvoker(Sub() s.Act(top)))
    End Sub

    ''' <summary>Acts on a screen of type TForm.</summary>
    Public Function OnForm(Of TForm As Form)(ByVal act As Action(Of TForm)) As UiStep
        Return New UiStep With {.Matches = Function(f) TypeOf f Is TForm, .Act = Sub(f) act(CType(f, TForm))}
    End Function

    ''' <summary>Answers a message box and keeps its text.</summary>
    Public Function Answer(ByVal reply As DialogResult) As UiStep
        Return New UiStep With {
            .Matches = Function(f) f.GetType().Name = "MessageBoxForm",
            .Act = Sub(f)
                       Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                       f.DialogResult = reply
                   End Sub}
    End Function

    ''' <summary>Types into an InputBox and presses OK.</summary>
    Public Function Type(ByVal text As String) As UiStep
        Return New UiStep With {
            .Matches = Function(f) f.GetType() Is GetType(Form),
            .Act = Sub(f)
                       f.Controls.OfType(Of TextBox)().First().Text = text
                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                   End Sub}
    End Function

    Public Function Ctl(Of TControl As Control)(ByVal f As Form, ByVal name As String) As TControl
        Return CType(f.Controls.Find(name, True)(0), TControl)
    End Function

    Public Sub Click(ByVal f As Form, ByVal name As String)
        Ctl(Of Button)(f, name).PerformClick()
    End Sub

    Public Sub SetText(ByVal f As Form, ByVal ParamArray nameText() As String)
        For k = 0 To nameText.Length - 1 Step 2
            Ctl(Of Control)(f, nameText(k)).Text = nameText(k + 1)
        Next
    End Sub

    Public Function GetDouble(ByVal record As Integer) As Double
        Dim v As Double
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        FileGet(n, v, record)
        FileClose(n)
        Return v
    End Function

    Public Function GetInteger(ByVal record As Integer) As Integer
        Dim v As Integer
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        FileGet(n, v, record)
        FileClose(n)
        Return v
    End Function

    Public Sub Put(ByVal record As Integer, ByVal value As Double)
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        FilePut(n, value, record)
        FileClose(n)
    End Sub

    Public Sub Put(ByVal record As Integer, ByVal value As Integer)
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        FilePut(n, value, record)
        FileClose(n)
    End Sub
End Module
