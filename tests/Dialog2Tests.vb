''' <summary>
''' Runs the program from Sub Main end to end and checks the dialog only through its controls and
''' what Main prints. RunProgram starts a Windows Forms Timer before calling Main, so each tick
''' finds the open Dialog2 and gives it the next step. Once the steps are used up, the tick closes
''' the dialog, and the tests expect that to print "隠さん" and end the loop. Console output is
''' captured and split into lines, so each test compares the instructions printed, one for each
''' dialog that returned one.
''' </summary>
Public Class Dialog2Tests
    ''' <summary>
    ''' Runs the program from Sub Main. A Windows Forms Timer does the user's part: each tick hands
    ''' the open dialog to the next step, and once the steps are done it closes the dialog from its
    ''' title bar. Fails unless every step ran; returns the lines the program wrote.
    ''' </summary>
    Private Shared Function RunProgram(ByVal ParamArray Steps As Action(Of Dialog2)()) As String()
        Dim Output As New IO.StringWriter
        Dim Failure As Exception = Nothing
        Dim StepCount As Integer = 0
        Dim Ticker As New Timer With {.Interval = 100}
        AddHandler Ticker.Tick,
            Sub()
                ' Between one dialog closing and the next opening, no Dialog2 may be open, so the
                ' tick does nothing and waits for the next tick.
                Dim Dialog As Dialog2 = Application.OpenForms.OfType(Of Dialog2)().FirstOrDefault()
                If Dialog Is Nothing Then Return
                Try
                    ' After a failure, later ticks skip the remaining steps and only close the
                    ' dialog, so Main can still end and the failure surfaces afterwards.
                    If StepCount < Steps.Length AndAlso Failure Is Nothing Then
                        ' The count goes up before the step runs, so a step that throws is not run
                        ' again on the next tick.
                        StepCount += 1
                        Steps(StepCount - 1)(Dialog)
                    Else
                        Dialog.Close()
                    End If
                Catch ex As Exception
                    ' The exception is kept instead of thrown so it stays out of the dialog's
                    ' message loop; it is rethrown once Main returns.
                    Failure = ex
                End Try
            End Sub
        Dim Original As IO.TextWriter = Console.Out
        Console.SetOut(Output)
        Ticker.Start()
        Try
            Module1.Main()
        Finally
            ' Disposing the timer and restoring Console.Out in Finally keeps a throwing Main from
            ' leaving either in place for later tests.
            Ticker.Dispose()
            Console.SetOut(Original)
        End Try
        If Failure IsNot Nothing Then Throw New Exception("A step failed.", Failure)
        ' A lower count means Main ended before every step ran, for example because a step chose
        ' "exit".
        Assert.Equal(Steps.Length, StepCount)
        ' RemoveEmptyEntries drops the empty piece after the final newline, so "exit" followed by
        ' a newline gives {"exit"}.
        Return Output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Sub Choose(ByVal Dialog As Dialog2, ByVal Number As String, ByVal Term As String, ByVal Command As String)
        Dialog.ShikiBanComboBox.SelectedItem = Number
        Dialog.IraiShikiTextBox.Text = Term
        Dialog.IraiNaiyoComboBox.SelectedItem = Command
    End Sub

    ' Hands a key press to the focused control, as the message loop does with a key from the keyboard.
    Private Shared Sub PressKey(ByVal Dialog As Dialog2, ByVal Key As Keys)
        ' &H100 is WM_KEYDOWN, and its wParam carries the key code. PreProcessMessage gives Enter
        ' and Escape the form-level handling a real key press would get.
        Dim KeyDown As Message = Message.Create(Dialog.ActiveControl.Handle, &H100, New IntPtr(Key), IntPtr.Zero)
        Dialog.ActiveControl.PreProcessMessage(KeyDown)
    End Sub

    <Fact>
    Public Sub OpensWithBlankInputs()
        RunProgram(Sub(Dialog)
                       Assert.Equal("[]式", Dialog.IraiBunLabel.Text)
                       Assert.Equal({"", "", ""}, {Dialog.ShikiBanComboBox.Text, Dialog.IraiShikiTextBox.Text, Dialog.IraiNaiyoComboBox.Text})
                       ' With MaxShikiNo at 4, the offered numbers are 1 to 3, followed by a blank
                       ' entry.
                       Assert.Equal({"1", "2", "3", ""}, Dialog.ShikiBanComboBox.Items.Cast(Of String)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub ComposesInstructionLive()
        ' Command, instruction, then whether the number and the term boxes show.
        Dim Cases(,) As String = {
            {"", "[2]式3x", "True True"},
            {"を足す。", "[2]式に3xを足す。", "True True"},
            {"を引く。", "[2]式から3xを引く。", "True True"},
            {"", "[2]式から3x", "True True"},
            {"を掛ける。", "[2]式に3xを掛ける。", "True True"},
            {"で割る。", "[2]式を3xで割る。", "True True"},
            {"を移項する。", "[2]式の3xを移項する。", "True True"},
            {"が解です。", "[2] 式が解です。", "True False"},
            {"を計算する。", "[2] 式を計算する。", "True False"},
            {"list", "list", "False False"},
            {"help", "help", "False False"},
            {"exit", "exit", "False False"},
            {"不定です。", "不定です。", "False False"},
            {"不能です。", "不能です。", "False False"},
            {"隠さん", "隠さん", "False False"},
            {"を足す。", "[2]式に3xを足す。", "True True"}}
        RunProgram(Sub(Dialog)
                       ' All rows run in the same dialog, so each case also checks the change from
                       ' the previous command. The last row repeats the second to show the hidden
                       ' boxes come back.
                       For Row As Integer = 0 To Cases.GetUpperBound(0)
                           Choose(Dialog, "2", "3x", Cases(Row, 0))
                           Assert.Equal(Cases(Row, 1), Dialog.IraiBunLabel.Text)
                           ' Booleans concatenate as "True" or "False".
                           Assert.Equal(Cases(Row, 2), Dialog.ShikiBanComboBox.Visible & " " & Dialog.IraiShikiTextBox.Visible)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub OkWritesInstructionAndOpensAgain()
        Dim Lines As String() = RunProgram(
            Sub(Dialog)
                Choose(Dialog, "2", "3x", "を足す。")
                ' After OK, Main prints the instruction and opens a fresh dialog, and the next
                ' step expects it to be blank.
                Dialog.OK_Button.PerformClick()
            End Sub,
            Sub(Dialog)
                Assert.Equal("[]式", Dialog.IraiBunLabel.Text)
                Choose(Dialog, "1", "x", "を引く。")
                PressKey(Dialog, Keys.Enter)
            End Sub)
        ' The third line comes from RunProgram closing the third dialog after both steps.
        Assert.Equal({"[2]式に3xを足す。", "[1]式からxを引く。", "隠さん"}, Lines)
    End Sub

    <Fact>
    Public Sub TitleBarCloseSendsKakusanAndEnds()
        Dim Lines As String() = RunProgram(Sub(Dialog)
                                               Choose(Dialog, "2", "3x", "を足す。")
                                               ' Closing with filled inputs prints only "隠さん", not
                                               ' the built instruction.
                                               Dialog.Close()
                                           End Sub)
        Assert.Equal({"隠さん"}, Lines)
    End Sub

    <Fact>
    Public Sub ReopensWhereLeft()
        RunProgram(Sub(Dialog)
                       ' The next dialog is expected to open at this same point.
                       Dialog.Location = New Drawing.Point(123, 77)
                       Dialog.OK_Button.PerformClick()
                   End Sub,
                   Sub(Dialog) Assert.Equal(New Drawing.Point(123, 77), Dialog.Location))
    End Sub

    <Fact>
    Public Sub ExitEnds()
        Dim Lines As String() = RunProgram(Sub(Dialog)
                                               ' "exit" ends the loop itself, so the closing tick
                                               ' never runs and only one line is printed.
                                               Choose(Dialog, "", "", "exit")
                                               Dialog.OK_Button.PerformClick()
                                           End Sub)
        Assert.Equal({"exit"}, Lines)
    End Sub

    <Fact>
    Public Sub ClearAndEscResetAndStayOpen()
        Dim Lines As String() = RunProgram(
            Sub(Dialog)
                Choose(Dialog, "2", "3x", "")
                ' Clear leaves the dialog open, so the next step runs in the same dialog.
                Dialog.ClearButton.PerformClick()
            End Sub,
            Sub(Dialog)
                Assert.Equal({"[]式", "", ""}, {Dialog.IraiBunLabel.Text, Dialog.ShikiBanComboBox.Text, Dialog.IraiShikiTextBox.Text})
                Choose(Dialog, "2", "3x", "")
                PressKey(Dialog, Keys.Escape)
            End Sub,
            Sub(Dialog) Assert.Equal({"[]式", "", ""}, {Dialog.IraiBunLabel.Text, Dialog.ShikiBanComboBox.Text, Dialog.IraiShikiTextBox.Text}))
        ' Neither Clear nor Esc prints anything; the only line comes from the final close.
        Assert.Equal({"隠さん"}, Lines)
    End Sub
End Class
