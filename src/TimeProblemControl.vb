''' <summary>
''' Clock-reading practice control that shows a clock at one of five fixed times and checks the
''' typed answer against the clock's own string for that time. GenerateProblem reads the problem
''' type from the combo box text, sets the hands and clock marks, stores the expected answer and
''' lays out the answer box through UpdateAnswerLineTextBoxes. The check button, or Enter in the
''' answer box, validates the entry's shape and then compares it exactly. Problem, RealAnswer,
''' CurrentTypeOfProblem and the two answer flags are the state these steps share with the
''' ProblemInterface members, which let a host read results, reset, enable and clear the control. A
''' change of problem type takes effect only at the next GenerateProblem.
''' </summary>
Public Class TimeProblemControl
    Implements ProblemInterface

    ''' <summary>
    ''' Order matters: the designer controls must exist before the combo box is touched, and the
    ''' combo text must be set before GenerateProblem, which reads the problem type from that text.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        RandomNumber = New Random

        ' Initialize initial combobox value.
        Dim StartIndex As Integer = 0
        ' Falls back to the first combo item when "Current Time" is not listed.
        If (TypeOfProblemComboBox.Items.Contains(PROBLEM_CURRENT_TIME)) Then
            StartIndex = TypeOfProblemComboBox.Items.IndexOf(PROBLEM_CURRENT_TIME)
        End If
        ' Force the SelectedIndexChanged event to fire by setting the text.
        TypeOfProblemComboBox.Text = TypeOfProblemComboBox.Items(StartIndex)

        'Add any initialization after the InitializeComponent() call
        CorrectAnswer = False
        WrongAnswer = False
        ProblemNumber = 0
        ' ProblemNumber starts at 0, so the first problem uses hour 10 and minute 29.
        GenerateProblem()
    End Sub

#Region " Constants "
    Private Const PROBLEM_HOUR As String = "Hour Hand Time"
    Private Const PROBLEM_MIN_5_INTERVAL As String = "Minute Hand Time (5 min intervals)"
    Private Const PROBLEM_MIN As String = "Minute Hand Time"
    Private Const PROBLEM_CURRENT_TIME As String = "Current Time"
    Private Const PROBLEM_CURRENT_TIME_5 As String = "Current Time (No ticks/5 min intervals)"
#End Region

#Region " Member Variables "
    ''' <summary>
    ''' Shared index into both clock arrays, from 0 to 4, advanced after each problem.
    ''' </summary>
    Private ProblemNumber As Integer
    ''' <summary>
    ''' Both arrays are read with the same index, so they must stay the same length; entry i of each
    ''' forms problem i.
    ''' </summary>
    Private ClockHourArray() As Integer = { _
            10, 8, 7, 2, 11}
    Private ClockMinuteArray() As Integer = { _
            29, 10, 34, 32, 46}
    ''' <summary>
    ''' Set when an answer is checked, and cleared by the first read of IsCorrectAnswer or
    ''' IsWrongAnswer.
    ''' </summary>
    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    ''' <summary>
    ''' GenerateProblem sets Problem and RealAnswer to the same string.
    ''' </summary>
    Private Problem As String
    Private RealAnswer As String
    ''' <summary>
    ''' Nothing until the first non-empty entry is checked.
    ''' </summary>
    Private ProblemAndAnswer_User As String
    Private RandomNumber As Random
    Private CurrentTypeOfProblem As String
#End Region

#Region " Private Subroutines "

#Region " Clear Subroutines "
    Private Sub ClearAnswerLineTextBoxes()
        Me.AnswerTextBox.Clear()
        Me.AnswerTextBox.Focus()
    End Sub
#End Region

#Region " Generate Problem "
    Private Sub GenerateProblem()

        ' Generate the next problem type.
        Me.CurrentTypeOfProblem = Me.TypeOfProblemComboBox.Text
        Me.Clock.Hour = Me.ClockHourArray(ProblemNumber)
        Me.Clock.Minute = Me.ClockMinuteArray(ProblemNumber)

        ProblemNumber += 1
        ' After the fifth problem (index 4) the index returns to 0, so the sequence repeats.
        If (ProblemNumber = Me.ClockHourArray.Length) Then
            ProblemNumber = 0
        End If

        ' CType of the Double quotient rounds to the nearest whole number, halves to even, and * 5
        ' binds before Mod: 29 gives 5.8, then 6, then 30; 32 gives 6.4, then 6, then 30; 46 gives
        ' 9.2, then 9, then 45. A minute of 58 would give 60 Mod 60 = 0 without changing the hour.
        If (CurrentTypeOfProblem = PROBLEM_MIN_5_INTERVAL Or CurrentTypeOfProblem = PROBLEM_CURRENT_TIME_5) Then
            ' 5 minute interval.
            Me.Clock.Minute = CType((Me.Clock.Minute / 5), Integer) * 5 Mod (60)
        End If

        ' No-ticks mode hides the hour numbers and minute ticks and locks the checkbox. Other
        ' modes restore the ticks and take the hour numbers from the checkbox state.
        If (CurrentTypeOfProblem = PROBLEM_CURRENT_TIME_5) Then
            ' Restricted to only 5 minute marks on the clock.
            Me.Clock.EnableHourNumbers = False
            Me.Clock.EnableMinuteTicks = False
            Me.ShowHourNumbersCheckBox.Enabled = False
        Else
            ' Not restricted to only 5 minute marks on the clock.
            Me.Clock.EnableMinuteTicks = True
            Me.ShowHourNumbersCheckBox.Enabled = True
            Me.Clock.EnableHourNumbers = Me.ShowHourNumbersCheckBox.Checked
        End If

        ' Each branch shows only the hand being asked about and stores the clock's own string as
        ' the answer.
        If (CurrentTypeOfProblem = PROBLEM_MIN Or CurrentTypeOfProblem = PROBLEM_MIN_5_INTERVAL) Then

            ' Minute Hand Time 
            Me.Clock.EnableMinuteHand = True
            Me.Clock.EnableHourHand = False
            Me.QuestionLabel.Text = "Where is the MINUTE hand pointing?"

            Me.RealAnswer = Me.Clock.MinuteAsString
            Me.Problem = Me.RealAnswer

        ElseIf (CurrentTypeOfProblem = PROBLEM_HOUR) Then
            ' Hour Hand Time. Past 45 minutes the minutes are reset to 0.
            If (Me.Clock.Minute > 45) Then
                ' Only hour mode trims minutes, so the fifth entry (11 and 46) is shown with
                ' minute 0. Hour mode skips the five-minute rounding.
                Me.Clock.Minute = 0
            End If

            Me.Clock.EnableMinuteHand = False
            Me.Clock.EnableHourHand = True
            Me.QuestionLabel.Text = "Where is the HOUR hand pointing?"

            Me.RealAnswer = Me.Clock.HourAsString
            Me.Problem = Me.RealAnswer
        Else
            ' Combo of hour/min hands
            Me.Clock.EnableMinuteHand = True
            Me.Clock.EnableHourHand = True
            ' Combo text outside the five constants enables both hands but keeps the previous
            ' question, Problem and RealAnswer.
            If (CurrentTypeOfProblem = PROBLEM_CURRENT_TIME Or CurrentTypeOfProblem = PROBLEM_CURRENT_TIME_5) Then
                Me.QuestionLabel.Text = "What time is it?"


                Me.RealAnswer = Me.Clock.TimeAsString
                Me.Problem = Me.RealAnswer


            End If
        End If


        ' Lay out first, then clear and focus the answer box, so each new problem starts with an
        ' empty entry.
        Me.UpdateAnswerLineTextBoxes()
        Me.ClearAnswerLineTextBoxes()

    End Sub
#End Region

#Region " UpdateAnswerLineTextBoxes "
    Private Sub UpdateAnswerLineTextBoxes()

        If (Me.CurrentTypeOfProblem = PROBLEM_MIN Or Me.CurrentTypeOfProblem = PROBLEM_MIN_5_INTERVAL) Then
            ' Minute mode puts the colon at x 259, left of the two-character box at 303, so the
            ' entry reads as ":MM".
            Me.ColonLabel.Visible = True
            Me.ColonLabel.TextAlign = ContentAlignment.TopRight
            Me.ColonLabel.Location = New Point(259, 190)


            Me.AnswerTextBox.Size = New Size(44, 44)
            Me.AnswerTextBox.Location = New Point(303, 190)
            Me.AnswerTextBox.MaxLength = 2

        ElseIf (Me.CurrentTypeOfProblem = PROBLEM_HOUR) Then

            ' Hour mode swaps the two: the box sits at 259 and the colon at 304, reading as "HH:".
            Me.ColonLabel.Visible = True
            Me.ColonLabel.TextAlign = ContentAlignment.TopLeft
            Me.ColonLabel.Location = New Point(304, 190)


            Me.AnswerTextBox.Size = New Size(44, 44)
            Me.AnswerTextBox.Location = New Point(259, 190)
            Me.AnswerTextBox.MaxLength = 2

        Else
            'Time of day.
            Me.ColonLabel.Visible = False

            ' Full time needs no separate colon label; the box is twice as wide and takes 5
            ' characters, as in "12:17".
            Me.AnswerTextBox.Size = New Size(88, 44)
            Me.AnswerTextBox.Location = New Point(259, 190)
            Me.AnswerTextBox.MaxLength = 5

        End If


    End Sub
#End Region

#End Region

#Region " Event Handlers "
    Private Sub AnswerTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerTextBox.KeyPress
        ' Any keypress clears the status. Enter runs the same check as the button.
        Me.ResultStatusText = Nothing
        If e.KeyChar = ControlChars.Cr Then
            Me.CheckButton_Click(sender, e)
        End If
    End Sub

    Private Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        Dim userEntry As String
        userEntry = Me.AnswerTextBox.Text

        ' Shape checks exit before the answer flags are touched, so a badly formed entry counts as
        ' neither right nor wrong.
        If (Me.CurrentTypeOfProblem = PROBLEM_MIN Or Me.CurrentTypeOfProblem = PROBLEM_MIN_5_INTERVAL) Then
            If (userEntry.Length <> 2) Then
                Me.ResultStatus.Text = "Minutes must be 2 digits long."
                Me.AnswerTextBox.Focus()
                Exit Sub
            End If
        ElseIf (Me.CurrentTypeOfProblem <> PROBLEM_HOUR) Then
            ' Hour mode gets no shape check. Time modes need exactly two characters after the
            ' first colon: "12:17" gives index 2 and 5 - 2 - 1 = 2, so it passes, while "9:5"
            ' gives 3 - 1 - 1 = 1 and is rejected.
            Dim colonIndex As Integer
            colonIndex = Me.AnswerTextBox.Text.IndexOf(":")
            If (colonIndex = -1 Or (userEntry.Length - colonIndex - 1) <> 2) Then
                Me.ResultStatus.Text = "Answer must have a ':' and be in the form 12:17."
                Me.AnswerTextBox.Focus()
                Exit Sub
            End If
        End If

        ' Only an empty hour-mode entry reaches this point empty, and it is ignored without a
        ' message.
        If (userEntry.Length <> 0) Then

            Me.ProblemAndAnswer_User = Me.Problem + " = " + Me.AnswerTextBox.Text
            ' Exact string comparison with the clock's answer, so spacing and leading zeros must
            ' match.
            If (RealAnswer = userEntry) Then
                Me.ResultStatusText = "Correct"
                Me.CorrectAnswer = True

                ' Only a correct answer moves on; a wrong one keeps the same clock for another
                ' try.
                Me.GenerateProblem()
            Else
                Me.ResultStatusText = "Incorrect"

                Me.WrongAnswer = True
            End If
            Me.AnswerTextBox.Focus()
            ' Trigger fontface changes.
            Me.Invalidate()

        End If
    End Sub

    Private Sub FutureChange_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeOfProblemComboBox.SelectedValueChanged
        ' The type is read from the combo text only in GenerateProblem, so this handler only
        ' informs the user.
        Me.ResultStatusText = "Change will not apply until next problem."
        Me.AnswerTextBox.Focus()
    End Sub

    Private Sub ShowHourNumbersCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHourNumbersCheckBox.CheckedChanged
        Me.Clock.EnableHourNumbers = Me.ShowHourNumbersCheckBox.Checked
        Me.ResultStatusText = Nothing
        Me.AnswerTextBox.Focus()
    End Sub
#End Region

#Region " ProblemInterface "

    Public Sub Clear() Implements ProblemInterface.Clear
        Me.ResultStatusText = Nothing
        Me.ClearAnswerLineTextBoxes()
    End Sub

    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer
        Get
            ' Because GenerateProblem makes Problem equal to RealAnswer, this normally returns the
            ' answer alone, without " = ".
            Dim problemAndAnswer As String = Me.Problem
            If (Me.Problem <> Me.RealAnswer) Then
                problemAndAnswer = Me.Problem + " = " + Me.RealAnswer
            End If
            Return problemAndAnswer
        End Get
    End Property

    Public Property Enabled() As Boolean Implements ProblemInterface.Enabled
        Get
            Return Me.AnswerTextBox.Enabled
        End Get
        Set(ByVal Value As Boolean)
            ' Disable/Enable everything!
            Me.AnswerTextBox.Enabled = Value
            ' In no-ticks mode the hour-numbers checkbox stays disabled, as GenerateProblem left it.
            Me.ShowHourNumbersCheckBox.Enabled = Value And Me.CurrentTypeOfProblem <> PROBLEM_CURRENT_TIME_5

            Me.TypeOfProblemComboBox.Enabled = Value
            Me.CheckButton.Enabled = Value
            If (Value = True) Then
                ' Focus is taken only when enabling.
                Me.Focus()
            End If
        End Set
    End Property

    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer
        Get
            ' Read-once: the first read after a correct check returns True and clears the flag, so
            ' later reads return False until the next correct answer.
            If (Me.CorrectAnswer = True) Then
                Me.CorrectAnswer = False
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer
        Get
            ' Same read-once behaviour, for a wrong answer.
            If (Me.WrongAnswer = True) Then
                Me.WrongAnswer = False
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Sub Reset() Implements ProblemInterface.Reset
        Me.ResultStatusText = ""
        ' GenerateProblem already clears and focuses the answer box, and the next call does the
        ' same again.
        Me.GenerateProblem()
        Me.ClearAnswerLineTextBoxes()
    End Sub

    ''' <summary>
    ''' Backed directly by the ResultStatus label; both Nothing and "" blank it.
    ''' </summary>
    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText
        Get
            Return Me.ResultStatus.Text
        End Get
        Set(ByVal Value As String)
            Me.ResultStatus.Text = Value
        End Set
    End Property

    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer
        Get
            Return Me.ProblemAndAnswer_User
        End Get
    End Property

    ''' <summary>
    ''' Shadows the inherited Visible so that the interface member can be implemented, passing
    ''' straight through to the base property.
    ''' </summary>
    Public Shadows Property Visible() As Boolean Implements ProblemInterface.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property
#End Region

End Class
