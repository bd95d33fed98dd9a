''' <summary>
''' The Advanced problem types, each chosen from MainForm's Problem Type menu.
''' </summary>
Public Class AdvancedProblemTests

    ''' <summary>
    ''' A wrong answer keeps the problem and is counted and logged, letters and an empty answer get
    ''' their status, and the right answer is Correct, counted, logged and followed by a new problem.
    ''' </summary>
    Private Shared Sub CheckAnswers(ByVal Main As MainForm, ByVal Problem As ProblemInterface, ByVal Answer As TextBox, _
            ByVal Wrong As String, ByVal Right As String, ByVal Logged As String)
        ' The correct problem text identifies the problem on show, so comparing it later tells
        ' whether a new problem came.
        Dim Shown As String = Problem.CorrectProblemAndAnswer
        Enter(Answer, Wrong)
        Assert.Equal("Incorrect", Problem.ResultStatusText)
        ' The counts are checked against 1, so this helper needs a fresh form with no earlier
        ' answers.
        Assert.Equal("1", Main.UserStatsControl.IncorrectCountLabel.Text)
        Assert.Equal(Shown, Problem.CorrectProblemAndAnswer)
        ' Letters and then an empty answer are tried on the same problem, which is still on show
        ' after the wrong answer.
        Enter(Answer, "abc")
        Assert.Equal("Answer can not contain letters (non-numeric characters)", Problem.ResultStatusText)
        Enter(Answer, "")
        ' An empty answer leaves no message, so the status reads empty.
        Assert.Equal("", Problem.ResultStatusText)

        Enter(Answer, Right)
        Assert.Equal("Correct", Problem.ResultStatusText)
        Assert.Equal("1", Main.UserStatsControl.CorrectCountLabel.Text)
        ' Correct entries carry a running number and two spaces; Last passes over the log's
        ' opening "Change to:" line.
        Assert.Equal("1)  " & Logged, LogLines(Main.LogBoxesControl.CorrectListBox).Last())
        Assert.NotEqual(Shown, Problem.CorrectProblemAndAnswer)
        ' The answer box is emptied for the new problem.
        Assert.Equal("", Answer.Text)
    End Sub

    <Fact>
    Public Sub AdvancedAddition()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvAddSubAdd.PerformClick()
            Assert.True(Main.AdditionProblem.Visible)
            ' The first addition problem is 9 + 5, so 14 is right and 15 wrong; the next has 6 on
            ' top.
            CheckAnswers(Main, Main.AdditionProblem, Main.AdditionProblem.AnswerTextBox, "15", "14", "9 + 5 = 14")
            Assert.Equal("6", Main.AdditionProblem.TopNumberLabel.Text)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedSubtractionMarksTheBorrowedDigit()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvAddSubSub.PerformClick()
            Dim Problem As AdvancedSubtractionProblemControl = Main.SubtractionProblem
            ' The new digit count applies only from the next problem, so the wrong and right
            ' answers are for the one-digit 9 - 7.
            Problem.NumberOfDigitsComboBox.Text = "2 digit - 2 digit"
            Assert.Equal("Change will not apply until next problem.", Problem.ResultStatusText)
            CheckAnswers(Main, Problem, Problem.AnswerTextBox, "3", "2", "9 - 7 = 2")

            ' The problem after that is the two-digit 91 - 31, which shows the borrow box for the
            ' tens.
            Assert.Equal("91 - 31 = 60", Problem.CorrectProblemAndAnswer)
            Assert.True(Problem.Borrow2TextBox.Visible)
            Problem.Borrow2TextBox.Text = "1"
            ' OnKeyUp is protected, so reflection raises the KeyUp that typing a 1 would raise;
            ' setting Text alone does not raise it.
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                .Invoke(Problem.Borrow2TextBox, New Object() {New KeyEventArgs(Keys.D1)})
            ' A digit in the tens borrow box marks the tens digit of the top number and not the
            ' hundreds.
            Assert.NotNull(Problem.TopNumberTensLabel.Image)
            Assert.Null(Problem.TopNumberHundredsLabel.Image)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedMultiplicationShowsPartialProductLines()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvMultiDivMulti.PerformClick()
            ' The control is found by name among the form's own controls.
            Dim Problem As AdvancedMultiplicationProblemControl = CType(Main.Controls("MultiplicationProblem"), AdvancedMultiplicationProblemControl)
            ' Partial-product lines stay hidden while the multiplier has one digit.
            Assert.False(Problem.AnswerLine1TextBox.Visible)
            Problem.NumberOfDigitsComboBox.Text = "2 digit x 2 digit"
            CheckAnswers(Main, Problem, Problem.AnswerLineFinalTextBox, "46", "45", "9 x 5 = 45")

            Assert.Equal("99 x 37 = 3663", Problem.CorrectProblemAndAnswer)
            Assert.True(Problem.AnswerLine1TextBox.Visible)
            Assert.True(Problem.AnswerLine2TextBox.Visible)
            Assert.False(Problem.AnswerLine3TextBox.Visible)
            Assert.True(Problem.Carry3TextBox.Visible)
            Assert.True(Problem.AnswerLine2TextBox.Left < Problem.AnswerLine1TextBox.Left)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedDivisionTakesQuotientAndRemainder()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvMultiDivDiv.PerformClick()
            Dim Problem As AdvancedDivisionProblemControl = Main.DivisionProblem
            ' The first division problem has no remainder, so its remainder box stays hidden.
            Assert.Equal("32 ÷ 8 = 4", Problem.CorrectProblemAndAnswer)
            Assert.False(Problem.RemainderTextBox.Visible)
            Enter(Problem.AnswerLineFinalTextBox, "4")
            Assert.Equal("Correct", Problem.ResultStatusText)
            Assert.Equal("1)  32 ÷ 8 = 4", LogLines(Main.LogBoxesControl.CorrectListBox).Last())

            Problem.NumberOfDigitsComboBox.Text = "4 digit ÷ 1 digit"
            ' Reset applies the new size at once. It also empties the log, so the next correct
            ' answer is numbered 1 again.
            Main.CommonButtonsControl.ResetButton.PerformClick()
            ' 2677 = 3 x 892 + 1, so the answer needs both boxes.
            Assert.Equal("2677 ÷ 3 = 892 r 1", Problem.CorrectProblemAndAnswer)
            Assert.True(Problem.Line34TextBox.Visible)
            Assert.True(Problem.Line61TextBox.Visible)
            Assert.False(Problem.Line71TextBox.Visible)
            Enter(Problem.AnswerLineFinalTextBox, "892")
            ' A missing remainder and a missing quotient each get their own message, and a wrong
            ' remainder with the right quotient is Incorrect.
            Assert.Equal("Remainder is Missing.", Problem.ResultStatusText)
            Problem.AnswerLineFinalTextBox.Text = ""
            Enter(Problem.RemainderTextBox, "1")
            Assert.Equal("Answer is Missing.", Problem.ResultStatusText)
            Problem.AnswerLineFinalTextBox.Text = "892"
            Enter(Problem.RemainderTextBox, "2")
            Assert.Equal("Incorrect", Problem.ResultStatusText)
            Enter(Problem.RemainderTextBox, "1")
            Assert.Equal("Correct", Problem.ResultStatusText)
            Assert.Equal("1)  2677 ÷ 3 = 892 r 1", LogLines(Main.LogBoxesControl.CorrectListBox).Last())
        Finally
            Main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Each question type takes its right answer, in the order the clock problems come.
    ''' </summary>
    <Fact>
    Public Sub AdvancedTimeQuestionTypes()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvTimeMoneyTime.PerformClick()
            Dim Problem As TimeProblemControl = Main.TimeProblem
            ' Each row gives the new type, then the answer to the problem already on show, then
            ' the answer to the first problem of the new type, since a type change waits for the
            ' next problem.
            Dim Answers As String()() = { _
                New String() {"Hour Hand Time", "10:29", "8"}, _
                New String() {"Minute Hand Time", "7", "32"}, _
                New String() {"Minute Hand Time (5 min intervals)", "46", "30"}, _
                New String() {"Current Time (No ticks/5 min intervals)", "10", "7:35"}, _
                New String() {"Current Time", "2:30", "11:46"}}
            For Each Answer As String() In Answers
                Problem.TypeOfProblemComboBox.Text = Answer(0)
                Assert.Equal("Change will not apply until next problem.", Problem.ResultStatusText)
                Enter(Problem.AnswerTextBox, Answer(1))
                Assert.Equal("Correct", Problem.ResultStatusText)
                Enter(Problem.AnswerTextBox, Answer(2))
                Assert.Equal("Correct", Problem.ResultStatusText)
            Next
            ' Two right answers in each of five rows make ten correct entries, the last one a
            ' current-time problem.
            Assert.Equal("10)  11:46 = 11:46", LogLines(Main.LogBoxesControl.CorrectListBox).Last())
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedTimeAnswerFormsAndHourNumbers()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvTimeMoneyTime.PerformClick()
            Dim Problem As TimeProblemControl = Main.TimeProblem
            ' The first problem's answer is 10:29; without a colon it is refused with a format
            ' message.
            Enter(Problem.AnswerTextBox, "1029")
            Assert.Equal("Answer must have a ':' and be in the form 12:17.", Problem.ResultStatusText)
            Enter(Problem.AnswerTextBox, "10:28")
            Assert.Equal("Incorrect", Problem.ResultStatusText)
            ' Incorrect entries carry no running number.
            Assert.Equal({"10:29 = 10:28"}, LogLines(Main.LogBoxesControl.IncorrectListBox))

            Problem.ShowHourNumbersCheckBox.Checked = False
            Assert.False(Problem.Clock.EnableHourNumbers)
            Problem.ShowHourNumbersCheckBox.Checked = True
            Assert.True(Problem.Clock.EnableHourNumbers)
            ' The clock is shrunk to 10 by 10 pixels before Pump(100); nothing is asserted about
            ' it.
            Problem.Clock.Size = New Size(10, 10)
            Pump(100)

            Problem.TypeOfProblemComboBox.Text = "Minute Hand Time"
            ' The wrong answer kept 10:29 on show, so this answer is right and brings the first
            ' Minute Hand Time problem. Its one-digit answer is refused, and its clock hides the
            ' hour hand.
            Enter(Problem.AnswerTextBox, "10:29")
            Enter(Problem.AnswerTextBox, "5")
            Assert.Equal("Minutes must be 2 digits long.", Problem.ResultStatusText)
            Assert.False(Problem.Clock.EnableHourHand)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedMoney()
        Dim Main As MainForm = StartMainForm()
        Try
            Main.MenuItemAdvTimeMoneyMoney.PerformClick()
            Dim Problem As MoneyProblemControl = Main.MoneyProblem
            Assert.True(Problem.Visible)
            ' The first coins problem totals 0.42, and the log keeps the pupil's own text after
            ' the "=".
            CheckAnswers(Main, Problem, Problem.AnswerTextBox, "0.41", "0.42", "25¢ + 10¢ + 5¢ + 1¢ + 1¢ = 0.42")
            Problem.TypeOfProblemComboBox.Text = "Bills and Coins"
            Assert.Equal("Change will not apply until next problem.", Problem.ResultStatusText)
            ' The type change waits, so .75 answers the second coins problem, 25¢ + 25¢ + 10¢ +
            ' 10¢ + 5¢; the leading dot parses.
            Enter(Problem.AnswerTextBox, ".75")
            Assert.Equal("Correct", Problem.ResultStatusText)
            ' The next problem is third in the shared cycle, now taken from the bills list: 10 + 5
            ' + 0.10 + 0.10 = 15.20.
            Assert.Equal("$10 + $5 + 10¢ + 10¢ = 15.20", Problem.CorrectProblemAndAnswer)
        Finally
            Main.Dispose()
        End Try
    End Sub

End Class
