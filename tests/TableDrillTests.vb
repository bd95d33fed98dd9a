''' <summary>
''' The four Basic table drills, each through its menu item and the EquationControl it shows.
''' </summary>
Public Class TableDrillTests

    ''' <summary>
    ''' Shared check for the four drills. The selectors take the fresh form, so each Fact picks its
    ''' own menu item, drill and equation. It answers the first sum correctly, then checks the
    ''' status text, the correct count, the newest correct-log line, the next sum and that the
    ''' answer was cleared.
    ''' </summary>
    Private Shared Sub RightAnswerIsCorrectLoggedAndNextSumShown(ByVal MenuItem As Func(Of MainForm, MenuItem), _
            ByVal Drill As Func(Of MainForm, ProblemInterface), ByVal Equation As Func(Of MainForm, EquationControl), _
            ByVal Answer As String, ByVal Logged As String, ByVal NextSum As String)
        ' StartMainForm shows the form and closes its demo dialog with OK, so the drill takes
        ' input at once; the Finally disposes the form even when an assert fails.
        Dim Main As MainForm = StartMainForm()
        Try
            ' The menu click must come first, so that the drill it switches to is the one whose
            ' Equation is read next.
            MenuItem(Main).PerformClick()
            Dim Sum As EquationControl = Equation(Main)
            ' Enter sets the text and raises a KeyPress of Cr, and that key press is what makes
            ' the drill check the answer.
            Enter(Sum.AnswerTextBox, Answer)
            Assert.Equal("Correct", Drill(Main).ResultStatusText)
            Assert.Equal("1", Main.UserStatsControl.CorrectCountLabel.Text)
            ' Correct-log lines carry a count prefix and two spaces, and Last takes the newest
            ' one: the addition drill expects "1)  7 + 1 = 8".
            Assert.Equal("1)  " & Logged, LogLines(Main.LogBoxesControl.CorrectListBox).Last())
            ' The next sum is joined with single spaces, e.g. "7 + 6" after the addition answer,
            ' so a wrong operator or number fails here.
            Assert.Equal(NextSum, Sum.FirstNumber & " " & Sum.Operation & " " & Sum.SecondNumber)
            Assert.Equal("", Sum.Answer)
        Finally
            Main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BasicAddition()
        RightAnswerIsCorrectLoggedAndNextSumShown(Function(M) M.MenuItemBasicAddSubAdd, Function(M) M.TableAdditionProblem, _
            Function(M) M.TableAdditionProblem.Equation, "8", "7 + 1 = 8", "7 + 6")
    End Sub

    <Fact>
    Public Sub BasicSubtraction()
        RightAnswerIsCorrectLoggedAndNextSumShown(Function(M) M.MenuItemBasicAddSubSub, Function(M) M.TableSubtractionProblem, _
            Function(M) M.TableSubtractionProblem.Equation, "6", "7 - 1 = 6", "7 - 6")
    End Sub

    <Fact>
    Public Sub BasicMultiplication()
        ' Multiplication and division use "x" and "÷" as the Operation text, in both the log line
        ' and the next sum.
        RightAnswerIsCorrectLoggedAndNextSumShown(Function(M) M.MenuItemBasicMultiDivMulti, Function(M) M.TableMultiplicationProblem, _
            Function(M) M.TableMultiplicationProblem.Equation, "99", "11 x 9 = 99", "11 x 6")
    End Sub

    <Fact>
    Public Sub BasicDivision()
        RightAnswerIsCorrectLoggedAndNextSumShown(Function(M) M.MenuItemBasicMultiDivDiv, Function(M) M.TableDivisionProblem, _
            Function(M) M.TableDivisionProblem.Equation, "9", "99 ÷ 11 = 9", "66 ÷ 11")
    End Sub

    ''' <summary>
    ''' Both drill hosts: a wrong answer keeps the sum, letters and an empty answer get their own
    ''' status, and the Check button checks as Enter does.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub WrongLettersAndEmptyAnswers(ByVal MultiplicationDivision As Boolean)
        Dim Main As MainForm = StartMainForm()
        Try
            ' The addition drill is answered without a menu click, so the form is ready for it at
            ' start; the multiplication host is switched to by its menu item.
            Dim Drill As ProblemInterface = Main.TableAdditionProblem
            Dim Sum As EquationControl = Main.TableAdditionProblem.Equation
            Dim Check As Button = Main.TableAdditionProblem.CheckButton
            If MultiplicationDivision Then
                Main.MenuItemBasicMultiDivMulti.PerformClick()
                Drill = Main.TableMultiplicationProblem
                Sum = Main.TableMultiplicationProblem.Equation
                Check = Main.TableMultiplicationProblem.CheckButton
            End If
            ' The sum is saved without spaces, to show later that a wrong answer leaves it
            ' unchanged.
            Dim Shown As String = Sum.FirstNumber & Sum.Operation & Sum.SecondNumber

            Enter(Sum.AnswerTextBox, "1")
            Assert.Equal("Incorrect", Drill.ResultStatusText)
            Assert.Equal("1", Main.UserStatsControl.IncorrectCountLabel.Text)
            ' Unlike the correct log, the incorrect line has no count prefix, and it must be the
            ' only entry.
            Assert.Equal({Sum.FirstNumber & " " & Sum.Operation & " " & Sum.SecondNumber & " = 1"}, _
                LogLines(Main.LogBoxesControl.IncorrectListBox))
            Assert.Equal(Shown, Sum.FirstNumber & Sum.Operation & Sum.SecondNumber)

            ' A typed letter alone sets no status; only a check of the text reports it.
            Press(Sum.AnswerTextBox, "x"c)
            Assert.Equal("", Drill.ResultStatusText)
            Sum.AnswerTextBox.Text = "x"
            ' The Check button gives the same letters message that checking through Enter would
            ' give.
            Check.PerformClick()
            Assert.Equal("Answer can not contain letters (non-numeric characters)", Drill.ResultStatusText)

            ' An empty answer clears the status and is not counted, so the incorrect count stays
            ' at 1.
            Sum.AnswerTextBox.Text = ""
            Check.PerformClick()
            Assert.Equal("", Drill.ResultStatusText)
            Assert.Equal("1", Main.UserStatsControl.IncorrectCountLabel.Text)
        Finally
            Main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The sum shows on one line or in columns, and changing the layout keeps "Correct" showing.
    ''' </summary>
    <Fact>
    Public Sub DirectionShowsTheSumOnOneLineOrInColumns()
        Dim Main As MainForm = StartMainForm()
        Try
            Dim Drill As TableAdditionProblemControl = Main.TableAdditionProblem
            Dim Sum As EquationControl = Drill.Equation
            ' Setting the combo box text alone switches the layout: Horizontal keeps both numbers
            ' on one row with the answer to their right.
            Drill.DirectionComboBox.Text = "Horizontal"
            Assert.True(Sum.Horizontal)
            Assert.True(Sum.EqualsLabel.Visible)
            Assert.Equal(Sum.FirstNumberLabel.Top, Sum.SecondNumberLabel.Top)
            Assert.True(Sum.AnswerTextBox.Left > Sum.SecondNumberLabel.Right)

            ' Vertical stacks the numbers, with the line label above the answer box.
            Drill.DirectionComboBox.Text = "Vertical"
            Assert.False(Sum.Horizontal)
            Assert.True(Sum.LineLabel.Visible)
            Assert.True(Sum.FirstNumberLabel.Bottom <= Sum.SecondNumberLabel.Top)
            Assert.True(Sum.LineLabel.Bottom <= Sum.AnswerTextBox.Top)

            ' After a correct "8", the test switches the layout and pumps 100 ms so queued
            ' messages run, then checks that "Correct" still shows.
            Enter(Sum.AnswerTextBox, "8")
            Sum.Horizontal = True
            Pump(100)
            Assert.Equal("Correct", Drill.ResultStatusText)
        Finally
            Main.Dispose()
        End Try
    End Sub

End Class
