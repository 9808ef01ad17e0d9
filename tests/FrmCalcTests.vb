''' <summary>
''' Checks FrmCalc end to end through its own controls: each test types into a row's entry box,
''' clicks that row's button with PerformClick and reads the row's result box. Together the tests
''' cover rounding, decimal-comma cultures and the error path. A failed calculation opens a modal
''' message box that would block PerformClick, so StartMessageCloser's timer must be running before
''' such a click. Its timer ticks inside that modal loop and closes the box. The last test instead
''' starts the built program under mono as a separate process.
''' </summary>
Public Class FrmCalcTests

    ' Types text into a row's entry field, clicks its Calc button and returns its result field's text.
    Private Shared Function Calc(ByVal entry As TextBox, ByVal button As Button, ByVal result As TextBox, ByVal text As String) As String
        entry.Text = text
        button.PerformClick()
        Return result.Text
    End Function

    ' Calc under a culture that writes decimals with a comma, closing the message box that a
    ' failed calculation shows.
    Private Shared Function CalcInCommaCulture(ByVal form As Form, ByVal entry As TextBox, ByVal button As Button, ByVal result As TextBox, ByVal text As String) As String
        ' Saved so that the Finally block restores it even when Calc throws, keeping later tests
        ' off de-DE.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ' Using disposes the timer once Calc returns, which stops its ticks; the messages go
            ' to a throwaway list.
            Using StartMessageCloser(form, New List(Of String))
                Return Calc(entry, button, result, text)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Function

    ' Starts a timer that ticks inside a message box's modal loop: it reads the message from
    ' Mono's message box form into messages and closes it.
    Private Shared Function StartMessageCloser(ByVal form As Form, ByVal messages As List(Of String)) As Timer
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                ' Skips the form under test, and ToList copies the forms first because Close
                ' changes OpenForms during the loop.
                For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                    ' GetField gives Nothing where the message box form has no such private field,
                    ' and GetValue then throws.
                    messages.Add(CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)))
                    open.Close()
                Next
            End Sub
        closer.Start()
        Return closer
    End Function

    <Fact>
    Public Sub RoundUpRoundsAwayFromZeroToTwoPlaces()
        Using form As New FrmCalc()
            form.Show()
            Assert.Equal("1.24", Calc(form.NumUp1, form.UltraButton1, form.NumUp2, "1.231"))
            ' -2.781 scales to -278.1; the ceiling of 278.1 is 279, and the sign of -1 gives
            ' -2.79, away from zero.
            Assert.Equal("-2.79", Calc(form.NumUp1, form.UltraButton1, form.NumUp2, "-2.781"))
            ' Already within two places, the value comes back unpadded, not as "1.10".
            Assert.Equal("1.1", Calc(form.NumUp1, form.UltraButton1, form.NumUp2, "1.1"))
            ' The point-separated input and output must not follow the comma culture.
            Assert.Equal("1.24", CalcInCommaCulture(form, form.NumUp1, form.UltraButton1, form.NumUp2, "1.231"))
        End Using
    End Sub

    <Fact>
    Public Sub RoundDownRoundsTowardZeroToTwoPlaces()
        Using form As New FrmCalc()
            form.Show()
            Assert.Equal("2.78", Calc(form.numDown1, form.UltraButton2, form.numDown2, "2.789"))
            Assert.Equal("-2.78", Calc(form.numDown1, form.UltraButton2, form.numDown2, "-2.789"))
            Assert.Equal("-2.78", CalcInCommaCulture(form, form.numDown1, form.UltraButton2, form.numDown2, "-2.789"))
        End Using
    End Sub

    <Fact>
    Public Sub FailedCalculationShowsMessageAndLeavesZero()
        Dim messages As New List(Of String)
        Using form As New FrmCalc(), closer As Timer = StartMessageCloser(form, messages)
            form.Show()
            form.NumUp2.Text = "5"
            ' NumUp2 is preset to "5", so "0" shows the failure overwrote it. An empty entry
            ' reaches roundup as an empty first argument.
            Assert.Equal("0", Calc(form.NumUp1, form.UltraButton1, form.NumUp2, ""))
            ' Seven integer digits exceed the mask's six n, so reading the entry's Value throws
            ' before any rounding.
            Assert.Equal("0", Calc(form.numDown1, form.UltraButton2, form.numDown2, "1234567.1"))
            ' The messages come in the order of the two failures.
            Assert.Equal({"Argument 1 of roundup is empty.", "'1234567.1' does not fit the mask -nnnnnn.nnnn."}, messages)
        End Using
    End Sub

    <Fact>
    Public Sub ProgramStartsAndStaysUp()
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        Using program As Process = Process.Start("mono", """" & exe & """")
            Try
                ' False means the program was still running after 3000 ms; Finally kills it so it
                ' does not outlive the test.
                Assert.False(program.WaitForExit(3000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
