' Drives Form1 as Main creates it, shown, with its keys clicked. The agent stand-in writes what
' the character is told to standard output, which each test reads.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Tests the calculator form as Main creates it: each test constructs and shows Form1, clicks
    ''' its buttons with PerformClick, and checks the display boxes and the lines the agent classes
    ''' write to standard output. Console output goes to a StringWriter before the form exists, so
    ''' everything the character is told from loading onward can be read back with said.ToString().
    ''' Dispose closes the form and restores the console. The screen rectangle of Panel1 is recorded
    ''' while the form loads, for the start test's expected position.
    ''' </summary>
    Private ReadOnly said As New System.IO.StringWriter
    ''' <summary>
    ''' Keeps the original writer so Dispose can put it back after the test.
    ''' </summary>
    Private ReadOnly saved As System.IO.TextWriter = Console.Out
    Private ReadOnly f As Form1
    Private panelCorner As Drawing.Rectangle

    Public Sub New()
        ' This must come before New Form1 and Show, or the MoveTo and Show lines written during
        ' loading would reach the real console and the start test would see nothing.
        Console.SetOut(said)
        f = New Form1
        ' The handler is attached before Show so that it runs during Load and panelCorner holds
        ' Panel1's display area in screen coordinates.
        AddHandler f.Load, Sub() panelCorner = f.Panel1.RectangleToScreen(f.Panel1.DisplayRectangle)
        f.Show()
    End Sub

    ''' <summary>
    ''' xUnit creates a new class instance for each Fact, so every test starts with a fresh form and
    ''' an empty capture.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        Console.SetOut(saved)
    End Sub

    Private Sub Press(ParamArray keys As Button())
        For Each key In keys
            key.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub StartMovesTheAgentIntoPanel1AndShowsIt()
        ' If the panel's display area begins at screen point (100, 200), the expected first line
        ' is "naukar: MoveTo 110, 210".
        Assert.Equal("naukar: MoveTo " & (panelCorner.Left + 10) & ", " & (panelCorner.Top + 10) & Environment.NewLine &
                     "naukar: Show" & Environment.NewLine, said.ToString())
    End Sub

    <Fact>
    Public Sub DigitsAndPointBuildTheNumberAndAreSpoken()
        Press(f.Button16)
        Assert.Equal("0.", f.tb1.Text)
        Press(f.Button19, f.Button1, f.Button16, f.Button10, f.Button5)
        Assert.Equal("1.05", f.tb1.Text)
        Assert.Contains("naukar: Speak 1" & Environment.NewLine & "naukar: Speak Point" & Environment.NewLine &
                        "naukar: Speak 0" & Environment.NewLine & "naukar: Speak 5", said.ToString())
    End Sub

    <Fact>
    Public Sub ASecondOperatorReducesThePendingPairFirst()
        ' 2 + 3 followed by × reduces the pending pair to 5 before the multiply is recorded. Then
        ' 4 = gives 20, which is spoken with a \Spd=90\ prefix.
        Press(f.Button2, f.Button11, f.Button3, f.Button13)
        Assert.Equal("5", f.tb1.Text)
        Press(f.Button4, f.Button17)
        Assert.Equal("20", f.tb1.Text)
        Assert.Contains("naukar: Speak \Spd=90\20", said.ToString())
    End Sub

    <Fact>
    Public Sub EachOperatorWithEquals()
        ' The arrays are parallel: each operator is applied to 7 and 2 and the result is checked
        ' at the same index, e.g. index 3 is 7 / 2 = 3.5 and index 5 is 7 ^ 2 = 49.
        Dim operators = {f.Button11, f.Button12, f.Button13, f.Button14, f.Button15, f.Button30}
        Dim results = {"9", "5", "14", "3.5", "1", "49"}
        For i = 0 To operators.Length - 1
            Press(f.Button7, operators(i), f.Button2, f.Button17)
            Assert.Equal(results(i), f.tb1.Text)
        Next
    End Sub

    <Fact>
    Public Sub PowerFollowedByAnotherOperatorKeepsThePower()
        ' The first line leaves 6. Then 2 ^ 3 followed by + shows 8, and 1 = gives 9, so the
        ' pending power is reduced before the addition.
        Press(f.Button5, f.Button11, f.Button1, f.Button17)
        Press(f.Button2, f.Button30, f.Button3, f.Button11)
        Assert.Equal("8", f.tb1.Text)
        Press(f.Button1, f.Button17)
        Assert.Equal("9", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub DividingByZeroShowsInfinity()
        ' Button10 is the zero digit in these tests.
        Press(f.Button7, f.Button14, f.Button10, f.Button17)
        Assert.Equal(CStr(Double.PositiveInfinity), f.tb1.Text)
    End Sub

    <Fact>
    Public Sub ChangeSignFlipsTheLeadingMinus()
        Press(f.Button5, f.Button18)
        Assert.Equal("-5", f.tb1.Text)
        Press(f.Button18)
        Assert.Equal("5", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub ClearShowsZeroAndTheNextDigitReplacesIt()
        Press(f.Button1, f.Button2, f.Button19)
        Assert.Equal("0", f.tb1.Text)
        Press(f.Button3)
        Assert.Equal("3", f.tb1.Text)
        Press(f.Button2, f.Button13, f.Button19, f.Button5, f.Button11, f.Button3, f.Button17)
        Assert.Equal("8", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub DeleteDropsTheLastCharacterAndLeavesAnEmptyDisplayEmpty()
        Press(f.Button1, f.Button2, f.Button31)
        Assert.Equal("1", f.tb1.Text)
        Press(f.Button31, f.Button31)
        Assert.Equal("", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub MemoryStoreRecallAddAndClear()
        Press(f.Button22)
        Assert.Equal("No Memory Value", f.tb1.Text)
        Press(f.Button5, f.Button21)
        Assert.Equal("M", f.tb2.Text)
        Press(f.Button3, f.Button23, f.Button19, f.Button22)
        ' 5 is stored and 3 is added to memory, giving 8. Recall shows it with a leading space.
        Assert.Equal(" 8", f.tb1.Text)
        Press(f.Button20, f.Button22)
        Assert.Equal("", f.tb2.Text)
        Assert.Equal("No Memory Value", f.tb1.Text)
        Press(f.Button2, f.Button11, f.Button3, f.Button17, f.Button23, f.Button22)
        Assert.Equal(" 5", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub FunctionsOfTheDisplay()
        ' Each case pairs the keys to press with the expected display, and each runs after a
        ' clear. For example, 2.5 gives 2 with Button24 and with Button25, and gives 3 with
        ' Button26.
        Dim cases = {({f.Button2, f.Button16, f.Button5, f.Button24}, "2"), ({f.Button2, f.Button16, f.Button5, f.Button25}, "2"),
                     ({f.Button2, f.Button16, f.Button5, f.Button26}, "3"), ({f.Button3, f.Button27}, "9"),
                     ({f.Button9, f.Button28}, "3"), ({f.Button2, f.Button29}, "8"), ({f.Button10, f.Button32}, "1"),
                     ({f.Button1, f.Button33}, "0"), ({f.Button10, f.Button34}, "0"), ({f.Button10, f.Button35}, "0"),
                     ({f.Button36}, CStr(Math.PI))}
        For Each c In cases
            Press(f.Button19)
            Press(c.Item1)
            Assert.Equal(c.Item2, f.tb1.Text)
        Next
    End Sub

    <Fact>
    Public Sub HideAgentStopsAndHidesItAndClearingTheBoxShowsItAgain()
        f.CheckBox1.Checked = True
        Assert.EndsWith("naukar: Stop" & Environment.NewLine & "naukar: Hide" & Environment.NewLine, said.ToString())
        f.CheckBox1.Checked = False
        Assert.EndsWith("naukar: Show" & Environment.NewLine, said.ToString())
    End Sub

    <Fact>
    Public Sub TheLogoOpensTheAboutDialogEachTime()
        Dim opened = 0
        ' The handler counts each time the dialog becomes visible. It queues a click on the
        ' dialog's accept button so the dialog closes by itself and the second click on the logo
        ' can open it again.
        AddHandler f.fo2.VisibleChanged,
            Sub()
                If f.fo2.Visible Then
                    opened += 1
                    f.fo2.BeginInvoke(New MethodInvoker(AddressOf CType(f.fo2.AcceptButton, Button).PerformClick))
                End If
            End Sub
        ' OnClick is protected on Control, so reflection is used to raise the PictureBox's Click
        ' event directly.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        click.Invoke(f.PictureBox1, {EventArgs.Empty})
        click.Invoke(f.PictureBox1, {EventArgs.Empty})
        Assert.Equal(2, opened)
        Assert.Equal("About QuadaTec", f.fo2.Text)
    End Sub
End Class
