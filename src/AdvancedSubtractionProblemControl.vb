' User control that drills column subtraction, taking fixed operand pairs in turn for the digit
' pattern chosen in the combo box. GenerateProblem picks the next pair and puts the larger number
' on top. It writes that number digit by digit into place-value labels through TopNumberValue,
' then sets the borrow boxes and clears the answer line. CheckButton_Click, also reached by
' pressing Enter in the answer box, parses the answer and compares it with top minus bottom, read
' back from the labels. It then sets one-shot flags that a host reads through the ProblemInterface
' members, which also let the host enable, reset, clear and query the control.
Partial Public Class AdvancedSubtractionProblemControl
    Implements ProblemInterface

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Initialize random number generator.
        RandomNumber = New Random

        'Set default number of digits.
        NumberOfDigitsComboBox.Text = NumberOfDigitsComboBox.Items(0)

        'Set boolean values.
        CorrectAnswer = False
        WrongAnswer = False

        'Reset ProblemNumber.
        ProblemNumber = 0

        ' This call must come last, because GenerateProblem reads the combo box text and
        ' ProblemNumber, and both are set just above.
        GenerateProblem()
    End Sub

    'Define problems.
    Const PROBLEM_1_BY_1 As String = "1 digit - 1 digit"
    ''' <summary>
    ''' The combo box text is compared with these strings exactly, and any text that matches none of
    ''' the first five falls into the 3 digit - 3 digit branch of GenerateProblem.
    ''' </summary>
    Const PROBLEM_2_BY_1 As String = "2 digit - 1 digit"
    Const PROBLEM_2_BY_2 As String = "2 digit - 2 digit"
    Const PROBLEM_3_BY_1 As String = "3 digit - 1 digit"
    Const PROBLEM_3_BY_2 As String = "3 digit - 2 digit"
    Const PROBLEM_3_BY_3 As String = "3 digit - 3 digit"

    'Define member variables.
    Private ProblemNumber As Integer

    ''' <summary>
    ''' Top and bottom arrays are paired by index, and every pair must have the same length, because
    ''' one ProblemNumber indexes all six pairs. The counter is not reset when the pattern changes,
    ''' so a new pattern resumes at the current index: with the counter at 3, the next 2 digit - 2
    ''' digit problem is 75 - 60.
    ''' </summary>
    Private TopNumber1x1Array() As Integer = {9, 5, 9, 9, 6}
    Private BottomNumber1x1Array() As Integer = {7, 1, 2, 1, 5}

    Private TopNumber2x1Array() As Integer = {33, 40, 20, 93, 51}
    Private BottomNumber2x1Array() As Integer = {8, 1, 3, 7, 6}

    Private TopNumber2x2Array() As Integer = {97, 91, 67, 75, 60}
    Private BottomNumber2x2Array() As Integer = {76, 31, 16, 60, 27}

    Private TopNumber3x1Array() As Integer = {180, 353, 193, 243, 940}
    Private BottomNumber3x1Array() As Integer = {4, 8, 4, 1, 4}

    Private TopNumber3x2Array() As Integer = {292, 165, 362, 317, 137}
    Private BottomNumber3x2Array() As Integer = {78, 28, 68, 39, 65}

    Private TopNumber3x3Array() As Integer = {934, 567, 732, 430, 562}
    Private BottomNumber3x3Array() As Integer = {156, 306, 425, 311, 185}

    ''' <summary>
    ''' Set by CheckButton_Click and cleared the moment IsCorrectAnswer or IsWrongAnswer reads them.
    ''' </summary>
    Private CorrectAnswer As Boolean
    Private WrongAnswer As Boolean
    ''' <summary>
    ''' Holds the last attempt whose text parsed, as typed, recorded before any new problem replaces
    ''' the labels.
    ''' </summary>
    Private ProblemAndAnswer As String
    Private RandomNumber As Random
    ''' <summary>
    ''' Snapshot of the combo box text taken in GenerateProblem; SetBorrowTextBoxes uses it, so a
    ''' new combo selection affects only the next problem.
    ''' </summary>
    Private CurrentNumberOfDigits As String

    Private Sub ClearAnswerLineTextBoxes()

        'Clear text boxes.
        Me.Borrow1TextBox.Clear()
        Me.Borrow2TextBox.Clear()
        Me.Borrow3TextBox.Clear()

        'Set borrow sign to null.
        Me.TopNumberTensLabel.Image = Nothing
        Me.TopNumberHundredsLabel.Image = Nothing

        'Clear answer.
        Me.AnswerTextBox.Clear()
        Me.AnswerTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Reads both operands back from the displayed labels, so the result always matches the problem
    ''' on screen; top labels "9" and "3" with bottom "7" give 93 - 7 = 86.
    ''' </summary>
    Private Function DetermineRealAnswer() As Integer

        DetermineRealAnswer = CInt(Me.TopNumberValue) - CInt(Me.BottomNumberLabel.Text)

    End Function

    Private Sub GenerateProblem()

        Dim TopNumber As Integer
        Dim BottomNumber As Integer
        Dim PlaceHolder As Integer

        'Get number of digits for problem.
        Me.CurrentNumberOfDigits = Me.NumberOfDigitsComboBox.Text

        'Get operands for problem - 1 x 1.
        If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then

            TopNumber = TopNumber1x1Array(Me.ProblemNumber)
            BottomNumber = BottomNumber1x1Array(Me.ProblemNumber)

            ' The counter advances after the read and wraps to 0 at the array length, so each
            ' pattern cycles its five pairs in order.
            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber1x1Array.Length Then
                Me.ProblemNumber = 0
            End If

            'Get operands for problem - 2 x 1.
        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_1 Then

            TopNumber = TopNumber2x1Array(Me.ProblemNumber)
            BottomNumber = BottomNumber2x1Array(Me.ProblemNumber)

            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber2x1Array.Length Then
                Me.ProblemNumber = 0
            End If

            'Get operands for problem - 2 x 2.
        ElseIf CurrentNumberOfDigits = PROBLEM_2_BY_2 Then

            TopNumber = TopNumber2x2Array(Me.ProblemNumber)
            BottomNumber = BottomNumber2x2Array(Me.ProblemNumber)

            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber2x2Array.Length Then
                Me.ProblemNumber = 0
            End If

            'Get operands for problem - 3 x 1.
        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_1 Then

            TopNumber = TopNumber3x1Array(Me.ProblemNumber)
            BottomNumber = BottomNumber3x1Array(Me.ProblemNumber)

            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber3x1Array.Length Then
                Me.ProblemNumber = 0
            End If

            'Get operands for problem - 3 x 2.
        ElseIf CurrentNumberOfDigits = PROBLEM_3_BY_2 Then

            TopNumber = TopNumber3x2Array(Me.ProblemNumber)
            BottomNumber = BottomNumber3x2Array(Me.ProblemNumber)

            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber3x2Array.Length Then
                Me.ProblemNumber = 0
            End If

            'Get operands for problem - 3 x 3.
        Else

            ' Besides the 3 digit - 3 digit pattern, this branch takes any combo text that matches
            ' none of the constants.
            TopNumber = TopNumber3x3Array(Me.ProblemNumber)
            BottomNumber = BottomNumber3x3Array(Me.ProblemNumber)

            ProblemNumber += 1

            If Me.ProblemNumber = TopNumber3x3Array.Length Then
                Me.ProblemNumber = 0
            End If

        End If

        'Sort values so that higher value number is always on top.  (Prevents negative answer.)
        If BottomNumber > TopNumber Then
            PlaceHolder = TopNumber
            TopNumber = BottomNumber
            BottomNumber = PlaceHolder
        End If

        'Populate top and bottom number labels.
        Me.TopNumberValue = TopNumber.ToString
        ' The bottom number sits in one label, while the top is split into place-value labels so
        ' borrow signs can be drawn on single digits.
        Me.BottomNumberLabel.Text = BottomNumber.ToString

        'Set borrow text boxes.
        SetBorrowTextBoxes()

        'Clear answer line.
        ClearAnswerLineTextBoxes()

    End Sub

    ''' <summary>
    ''' The getter joins the labels from thousands to ones, and blank labels add nothing. The setter
    ''' right-aligns the digits, so the last character always lands in the ones label. Text longer
    ''' than four characters, or empty text, leaves every label blank.
    ''' </summary>
    Private Property TopNumberValue() As String

        Get

            'Return value.
            Return (Me.TopNumberThousandsLabel.Text & Me.TopNumberHundredsLabel.Text & Me.TopNumberTensLabel.Text & Me.TopNumberOnesLabel.Text)

        End Get

        Set(ByVal Value As String)

            'First, clear all values from labels.
            Me.TopNumberOnesLabel.Text = ""
            Me.TopNumberTensLabel.Text = ""
            Me.TopNumberHundredsLabel.Text = ""
            Me.TopNumberThousandsLabel.Text = ""

            'Load digit(s).
            If Value.Length = 4 Then

                Me.TopNumberOnesLabel.Text = Value.Chars(3)
                Me.TopNumberTensLabel.Text = Value.Chars(2)
                Me.TopNumberHundredsLabel.Text = Value.Chars(1)
                Me.TopNumberThousandsLabel.Text = Value.Chars(0)

            ElseIf Value.Length = 3 Then

                ' For "353", Chars(2) goes to ones, Chars(1) to tens and Chars(0) to hundreds.
                Me.TopNumberOnesLabel.Text = Value.Chars(2)
                Me.TopNumberTensLabel.Text = Value.Chars(1)
                Me.TopNumberHundredsLabel.Text = Value.Chars(0)

            ElseIf Value.Length = 2 Then

                Me.TopNumberOnesLabel.Text = Value.Chars(1)
                Me.TopNumberTensLabel.Text = Value.Chars(0)

            ElseIf Value.Length = 1 Then

                Me.TopNumberOnesLabel.Text = Value.Chars(0)

            End If

        End Set

    End Property

    Private Sub SetBorrowTextBoxes()

        'Set all textboxes invisible.
        Borrow1TextBox.Visible = False
        Borrow2TextBox.Visible = False
        Borrow3TextBox.Visible = False

        'Set borrow boxes visible (or invisible) depending on state of ShowBorrowBoxes checkbox.
        If ShowBorrowBoxesCheckBox.Checked Then

            'Hide extra boxes depending on number of digits for problem and show working area.
            If CurrentNumberOfDigits = PROBLEM_1_BY_1 Then
            ElseIf (CurrentNumberOfDigits = PROBLEM_2_BY_1) Or (CurrentNumberOfDigits = PROBLEM_2_BY_2) Then
                ' Box count follows the top number's digits: none for one digit, two for two
                ' digits and three for three digits. With the checkbox cleared, all three stay
                ' hidden.
                Borrow1TextBox.Visible = True
                Borrow2TextBox.Visible = True
            ElseIf (CurrentNumberOfDigits = PROBLEM_3_BY_1) Or (CurrentNumberOfDigits = PROBLEM_3_BY_2) Or (CurrentNumberOfDigits = PROBLEM_3_BY_3) Then
                Borrow1TextBox.Visible = True
                Borrow2TextBox.Visible = True
                Borrow3TextBox.Visible = True
            End If

        End If

    End Sub

    Private Sub AnswerTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerTextBox.KeyPress

        'Clear ResultStatusText.
        ResultStatusText = Nothing

        ' Enter is forwarded to CheckButton_Click, passing the key event args as plain EventArgs.
        ' Every other keystroke just clears the message.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then

            CheckButton_Click(sender, e)

        End If

    End Sub

    Private Sub BorrowTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Borrow2TextBox.KeyUp, Borrow3TextBox.KeyUp

        ' Only Borrow2 and Borrow3 are wired here. Borrow2 marks the tens digit and Borrow3 the
        ' hundreds digit, using the first image of BorrowSignImageList whenever the box holds any
        ' text.
        If Borrow2TextBox.Text.Length > 0 Then
            TopNumberTensLabel.Image = Me.BorrowSignImageList.Images.Item(0)
        Else
            TopNumberTensLabel.Image = Nothing
        End If

        If Borrow3TextBox.Text.Length > 0 Then
            TopNumberHundredsLabel.Image = Me.BorrowSignImageList.Images.Item(0)
        Else
            TopNumberHundredsLabel.Image = Nothing
        End If

    End Sub

    Private Sub CheckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton.Click

        Dim UserAnswer As Integer
        Dim RealAnswer As Integer

        ' Integer.Parse throws on empty or non-numeric text, so the real answer and
        ' ProblemAndAnswer are only reached once the input parses.
        Try

            'Get users answer.
            UserAnswer = Integer.Parse(AnswerTextBox.Text)

            'Get real answer.
            RealAnswer = DetermineRealAnswer()

            'Set ProblemAndAnswer.
            ProblemAndAnswer = TopNumberValue & " - " & BottomNumberLabel.Text & " = " & AnswerTextBox.Text

            'Assess if users answer is correct or incorrect.
            If RealAnswer = UserAnswer Then
                ' A correct answer moves straight to the next problem and keeps the message. A
                ' wrong answer leaves the problem for another try.
                ResultStatusText = "Correct"
                CorrectAnswer = True

                'Generate new problem.
                GenerateProblem()
            Else
                ResultStatusText = "Incorrect"
                WrongAnswer = True
            End If

        Catch

            ' An empty answer quietly clears the message. Any other parse failure shows the
            ' non-numeric message.
            If AnswerTextBox.Text.Length = 0 Then
                ResultStatusText = ""
            Else
                ResultStatusText = "Answer can not contain letters (non-numeric characters)"
            End If

        Finally

            'Set focus back to answerbox.
            AnswerTextBox.Focus()

            'WE MUST INVALIDATE FORM TO FLUSH LABEL!!!
            Me.Invalidate()

        End Try

    End Sub

    Private Sub FutureChange_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberOfDigitsComboBox.SelectedValueChanged

        ' The problem is not regenerated here; GenerateProblem picks up the new pattern the next
        ' time it runs.
        ResultStatusText = "Change will not apply until next problem."

        'Set focus back to answerbox.
        Me.AnswerTextBox.Focus()

    End Sub

    Private Sub ShowBorrowBoxesCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowBorrowBoxesCheckBox.CheckedChanged

        'Clear resultstatus text.
        ResultStatusText = Nothing

        'Set focus back to answerbox.
        Me.AnswerTextBox.Focus()

        'Clear borrow signs.
        TopNumberTensLabel.Image = Nothing
        ' Sign images are cleared, but text already typed in the borrow boxes is left as it is.
        TopNumberHundredsLabel.Image = Nothing

        'Show/hide borrow text boxes.
        SetBorrowTextBoxes()

    End Sub

    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Borrow1TextBox.Enter, Borrow2TextBox.Enter, Borrow3TextBox.Enter

        'Clear ResultStatusText.
        ResultStatusText = Nothing

    End Sub

#Region " ProblemInterface Implementation "

    ''' <summary>
    ''' Leaves the current problem and the counter untouched, clearing only the message and the
    ''' answer line.
    ''' </summary>
    Public Sub Clear() Implements ProblemInterface.Clear

        'Clear resultstatus text.
        Me.ResultStatusText = Nothing
        ClearAnswerLineTextBoxes()

    End Sub

    Public ReadOnly Property CorrectProblemAndAnswer() As String Implements ProblemInterface.CorrectProblemAndAnswer

        Get
            ' Always shows the computed result, such as "97 - 76 = 21", whatever the user typed.
            Return (TopNumberValue & " - " & Me.BottomNumberLabel.Text & " = " & DetermineRealAnswer())
        End Get

    End Property

    ''' <summary>
    ''' The getter reports only the answer box, while the setter switches every input control
    ''' together.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean Implements ProblemInterface.Enabled

        Get
            Return AnswerTextBox.Enabled
        End Get

        Set(ByVal Value As Boolean)

            AnswerTextBox.Enabled = Value
            Borrow1TextBox.Enabled = Value
            Borrow2TextBox.Enabled = Value
            Borrow3TextBox.Enabled = Value
            NumberOfDigitsComboBox.Enabled = Value
            NumberOfDigitsLabel.Enabled = Value
            ShowBorrowBoxesCheckBox.Enabled = Value
            CheckButton.Enabled = Value

            'Set focus to this problem if enabled = true;
            If Value = True Then Me.Focus()

        End Set

    End Property

    Public ReadOnly Property IsCorrectAnswer() As Boolean Implements ProblemInterface.IsCorrectAnswer

        Get
            ' Reading resets the flag, so two reads after one correct answer return True and then
            ' False; a host must read once per check.
            IsCorrectAnswer = Me.CorrectAnswer

            'Reset flag once it has been read;
            Me.CorrectAnswer = False

        End Get

    End Property

    Public ReadOnly Property IsWrongAnswer() As Boolean Implements ProblemInterface.IsWrongAnswer

        Get
            IsWrongAnswer = Me.WrongAnswer

            'Reset flag once it has been read;
            Me.WrongAnswer = False

        End Get

    End Property

    ''' <summary>
    ''' Moves on to the next pair in the cycle; it does not restart the pair order at zero.
    ''' </summary>
    Public Sub Reset() Implements ProblemInterface.Reset

        'Clear messages and values.
        Me.ResultStatusText = ""
        GenerateProblem()
        ClearAnswerLineTextBoxes()

    End Sub

    Public Property ResultStatusText() As String Implements ProblemInterface.ResultStatusText

        Get
            Return ResultStatus.Text
        End Get

        Set(ByVal Value As String)
            ' Both Nothing and "" leave the status label blank.
            ResultStatus.Text = Value
        End Set

    End Property

    Public ReadOnly Property UsersProblemAndAnswer() As String Implements ProblemInterface.UsersProblemAndAnswer

        Get
            ' Stays Nothing until an answer has parsed, and is not cleared by Clear or Reset.
            Return ProblemAndAnswer
        End Get

    End Property

    Public Overloads Property Visible() As Boolean Implements ProblemInterface.Visible

        Get
            ' Passes straight through to the base control's visibility.
            Return MyBase.Visible
        End Get

        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set

    End Property

#End Region

End Class
